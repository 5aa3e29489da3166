''' <summary>
''' Fetches the payslip lines of a month for the view on a thread of its own, so the screen stays
''' responsive: it calls RetrieveReportSlipGajiJt of the wsSlipGaji02 service at the given URL and
''' hands the DataSet back through the screen's ReceiveThread, exactly once: Nothing when the call
''' failed. The PDF's thread is the same but for the operation it calls.
''' </summary>
Public Class clsThreadSlipGajiJt
    Private mDataset As DataSet
    Private mUrl As String
    Private mFrm As uiRptSlipGajiJt
    Private mCriteria As String
    Private mMonth As String
    Private mYear As String
    Private mChannel As String
    Private mFlag As Integer
    Private mProxy As Boolean
    Private mProxyIp As String
    Private mProxyPort As Integer
    Private mUserNameweb As String
    Private mUserPassword As String

    ''' <summary>
    ''' criteria is the WHERE fragment of the screen's filters; month is the month's code and year
    ''' its text. flag is 0 from every screen. With proxy set, the call goes through
    ''' proxyip:proxyport with the given user and password.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet, ByVal url As String, ByVal frm As uiRptSlipGajiJt, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String, ByVal flag As Integer, ByVal proxy As Boolean, ByVal proxyip As String, ByVal proxyport As Integer, ByVal UserNameweb As String, ByVal UserPassword As String)
        mDataset = ds
        mUrl = url
        mFrm = frm
        mCriteria = criteria
        mMonth = month
        mYear = year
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
            Dim ws As New wsSlipGaji02.wsSlipGaji02
            ws.Url = mUrl
            If mProxy Then
                ws.Proxy = New System.Net.WebProxy(mProxyIp, mProxyPort)
                ws.Proxy.Credentials = New System.Net.NetworkCredential(mUserNameweb, mUserPassword)
            End If
            If Retrieve(ws, mDataset, mCriteria, mMonth, mYear, mChannel) Then result = mDataset
        Catch ex As Exception
            result = Nothing
        Finally
            mFrm.ReceiveThread(result, True, False)
        End Try
    End Sub

    ''' <summary>
    ''' The lines' operation of the service.
    ''' </summary>
    Protected Overridable Function Retrieve(ByVal ws As wsSlipGaji02.wsSlipGaji02, ByRef ds As DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Return ws.RetrieveReportSlipGajiJt(ds, criteria, month, year, channel_id)
    End Function
End Class
