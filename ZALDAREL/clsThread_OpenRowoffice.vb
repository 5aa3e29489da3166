''' <summary>
''' Loads one office off the UI thread, as clsThread_OpenRowCompany does a company.
''' </summary>
Public Class clsThread_OpenRowoffice
    Inherits clsThread_OpenRowCompany

    Public Sub New(ByVal ds As DataSet, ByVal URL As String, ByVal frm As Object, ByVal office_id As String)
        MyBase.New(ds, URL, frm, office_id)
    End Sub

    Protected Overrides Function OpenRowHeader(ByVal ws As wsHRMS.wsHRMS02, ByRef ds As DataSet, ByVal id As String) As Boolean
        Return ws.uiMstoffice_OpenRowHeader(ds, id)
    End Function
End Class
