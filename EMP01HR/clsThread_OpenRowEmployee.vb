''' <summary>
''' Loads one employee off the UI thread: the master record and its eight detail tables. OpenRow
''' reads them through the wsHRMS02 service into one DataSet and hands it back through
''' uiMstEmployee.receiveThread, once, also when a call fails.
''' </summary>
Public Class clsThread_OpenRowEmployee
    Private mds As DataSet
    Private mURL As String
    Private mfrm As uiMstEmployee
    Private memployee_id As String
    ''' <summary>
    ''' Why the load gave no DataSet; read by the screen after the callback.
    ''' </summary>
    Public ErrorMessage As String = ""

    Public Sub New(ByVal ds As DataSet, ByVal URL As String, ByVal frm As uiMstEmployee, ByVal employee_id As String)
        mds = ds
        mURL = URL
        mfrm = frm
        memployee_id = employee_id
    End Sub

    ''' <summary>
    ''' Each operation answers with a DataSet holding its table; the tables are gathered in mds.
    ''' </summary>
    Public Sub OpenRow()
        Try
            Dim ws As New wsHRMS.wsHRMS02
            Dim dsPart As DataSet
            ws.Url = mURL

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowHeader(dsPart, memployee_id) Then Throw New Exception("Employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowDetil(dsPart, memployee_id) Then Throw New Exception("Education of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowTrainingExp(dsPart, memployee_id) Then Throw New Exception("Training experience of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowFamily(dsPart, memployee_id) Then Throw New Exception("Family of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowWorkExp(dsPart, memployee_id) Then Throw New Exception("Work experience of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowRelation(dsPart, memployee_id) Then Throw New Exception("Family references of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowContract(dsPart, memployee_id) Then Throw New Exception("Contracts of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowMutation(dsPart, memployee_id) Then Throw New Exception("Mutations of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)

            dsPart = New DataSet
            If Not ws.uiMstEmployee_OpenRowrekening(dsPart, memployee_id) Then Throw New Exception("Bank accounts of employee " & memployee_id & " cannot be opened")
            mds.Merge(dsPart)
        Catch ex As Exception
            ErrorMessage = ex.Message
            mds = Nothing
        Finally
            mfrm.receiveThread(mds, True, False)
        End Try
    End Sub
End Class
