''' <summary>
''' The program's main window: the host of the parts. A screen opens in a window of its own, and
''' a dialog opens over a screen base of its part; both get the host values from the settings.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' The program's settings (its config file's appSettings), read once.
    ''' </summary>
    Public Settings As New Specialized.NameValueCollection(Configuration.ConfigurationManager.AppSettings)

    Private Function Setting(ByVal key As String) As String
        Return Settings(key)
    End Function

    ''' <summary>
    ''' Sets the values a host gives a screen; service is the file name of the screen's web service.
    ''' </summary>
    Public Function Configure(ByVal ui As Object, ByVal service As String) As Object
        ui.DSN = Setting("DSN")
        ui.ServiceUrl = Setting("ServiceBaseUrl") & service
        ui.UserName = Setting("UserName")
        ui.Parameter = Setting("Parameter")
        ui.SptServer = Setting("SptServer")
        ui.Browser = Me
        Return ui
    End Function

    Public Function OpenScreen(ByVal screen As Control, ByVal service As String, ByVal title As String) As Form
        Configure(screen, service)
        screen.Name = "MainControl"
        screen.Dock = DockStyle.Fill
        Dim frm As New Form
        frm.Text = title
        frm.Size = New Size(1000, 700)
        frm.Controls.Add(screen)
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Opens the dialog as a screen of its part would, and shows what it returns.
    ''' </summary>
    Public Function OpenDialog(ByVal dlg As Form, ByVal owner As Control) As Object
        Configure(owner, "wsHRMS02.asmx")
        dlg.ShowInTaskbar = False
        dlg.StartPosition = FormStartPosition.CenterScreen
        Dim result As Object = CObj(dlg).OpenDialog(owner, owner, "")
        MessageBox.Show(Me, Describe(result), dlg.Text)
        Return result
    End Function

    Public Shared Function Describe(ByVal result As Object) As String
        If result Is Nothing Then Return "Nothing was returned."
        Dim text As New System.Text.StringBuilder
        For Each item As Object In CType(result, Collection)
            If TypeOf item Is DataTable Then
                For Each row As DataRow In CType(item, DataTable).Rows
                    For Each col As DataColumn In CType(item, DataTable).Columns
                        text.AppendLine(col.ColumnName & ": " & Convert.ToString(row(col)))
                    Next
                Next
            Else
                text.AppendLine(Convert.ToString(item))
            End If
        Next
        Return text.ToString
    End Function

    ''' <summary>
    ''' The screens read and write dates in the program's culture (their pickers show dd/MM/yyyy).
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo(Setting("Culture"))
    End Sub

#Region "Menu"
    Private Sub mnuEmployee_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEmployee.Click
        OpenScreen(New EMP01HR.uiMstEmployee, "wsHRMS02.asmx", "Master Employee")
    End Sub
    Private Sub mnuCompany_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCompany.Click
        OpenScreen(New ZALDAREL.uiMstCompany, "wsHRMS02.asmx", "Master Company")
    End Sub
    Private Sub mnuOffice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOffice.Click
        OpenScreen(New ZALDAREL.uiMstOffice, "wsHRMS02.asmx", "Master Office")
    End Sub
    Private Sub mnuRekapGaji_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRekapGaji.Click
        OpenScreen(New HRDSALRPTWS.uiRptRekapGaji, "wsSalsummary.asmx", "Payroll Summary")
    End Sub
    Private Sub mnuInsentif_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsentif.Click
        OpenScreen(New HRDSALRPTWS.uiRptInsentif, "wsSalsummary.asmx", "Incentive Report")
    End Sub
    Private Sub mnuLembur_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLembur.Click
        OpenScreen(New HRDSALRPTWS.uiRptRekapLemburAll, "wsSalsummary.asmx", "Overtime Recap")
    End Sub
    Private Sub mnuEmployeeComplete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEmployeeComplete.Click
        OpenScreen(New HRDPEGAWAIRPTWS.uiRptEmployeeComplete, "wsPegawai.asmx", "Employee Report")
    End Sub
    Private Sub mnuSlipGaji_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSlipGaji.Click
        OpenScreen(New HRDEMAILRPTWS.uiRptSlipGajiJt, "wsSlipGaji02.asmx", "Payslip")
    End Sub
    Private Sub mnuMutation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMutation.Click
        OpenDialog(New EMPMUTASI.dlgSelect_Mutation, New EMPMUTASI.uiBase)
    End Sub
    Private Sub mnuEmployeeList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEmployeeList.Click
        OpenDialog(New PAY01HRALL.dlgSelect_Employee, New PAY01HRALL.uiBase)
    End Sub
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
#End Region
End Class
