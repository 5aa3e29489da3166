''' <summary>
''' Loads one office off the UI thread. OpenRow reads the record through the wsHRMS02 service and
''' hands the DataSet back through uiMstOffice.receiveThread, once, also when the call fails.
''' </summary>
Public Class clsThread_OpenRowoffice
    Private mds As DataSet
    Private mURL As String
    Private mfrm As uiMstOffice
    Private moffice_id As String
    ''' <summary>
    ''' Why the load gave no DataSet; read by the screen after the callback.
    ''' </summary>
    Public ErrorMessage As String = ""

    Public Sub New(ByVal ds As DataSet, ByVal URL As String, ByVal frm As uiMstOffice, ByVal office_id As String)
        mds = ds
        mURL = URL
        mfrm = frm
        moffice_id = office_id
    End Sub

    Public Sub OpenRow()
        Try
            Dim ws As New wsHRMS.wsHRMS02
            ws.Url = mURL
            If Not ws.uiMstoffice_OpenRowHeader(mds, moffice_id) Then
                ErrorMessage = "Office " & moffice_id & " cannot be opened"
                mds = Nothing
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            mds = Nothing
        Finally
            mfrm.receiveThread(mds, True, False)
        End Try
    End Sub
End Class
