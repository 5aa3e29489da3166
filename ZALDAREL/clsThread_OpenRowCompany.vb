''' <summary>
''' Loads one company off the UI thread. OpenRow reads the record through the wsHRMS02 service and
''' hands the DataSet back through the screen's receiveThread, once, also when the call fails. The
''' office's thread is the same but for the operation it calls.
''' </summary>
Public Class clsThread_OpenRowCompany
    Private mds As DataSet
    Private mURL As String
    Private mfrm As Object
    Private mid As String
    ''' <summary>
    ''' Why the load gave no DataSet; read by the screen after the callback.
    ''' </summary>
    Public ErrorMessage As String = ""

    Public Sub New(ByVal ds As DataSet, ByVal URL As String, ByVal frm As Object, ByVal id As String)
        mds = ds
        mURL = URL
        mfrm = frm
        mid = id
    End Sub

    Public Sub OpenRow()
        Try
            Dim ws As New wsHRMS.wsHRMS02
            ws.Url = mURL
            If Not OpenRowHeader(ws, mds, mid) Then
                ErrorMessage = mid & " cannot be opened"
                mds = Nothing
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            mds = Nothing
        Finally
            mfrm.receiveThread(mds, True, False)
        End Try
    End Sub

    Protected Overridable Function OpenRowHeader(ByVal ws As wsHRMS.wsHRMS02, ByRef ds As DataSet, ByVal id As String) As Boolean
        Return ws.uiMstcompany_OpenRowHeader(ds, id)
    End Function
End Class
