''' <summary>
''' The payroll summary, incentive and overtime reports, opened from the start program's
''' menu entries against the stand-in server.
''' </summary>
Public Class ReportTests
    Implements IClassFixture(Of StandInHost)
    Private ReadOnly Server As StandInHost

    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
        server.Exec("INSERT OR IGNORE INTO company (company_id, company_name) VALUES ('RC', 'Report Company')")
        server.Exec("INSERT OR IGNORE INTO office (office_id, company_id, office_name) VALUES ('RO', 'RC', 'Report Office'), ('RO2', 'RC', 'Empty Office')")
        server.Exec("INSERT OR IGNORE INTO division (division_id, office_id, division_name) VALUES ('RD1', 'RO', 'Finance'), ('RD2', 'RO', 'Sales')")
        server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, company_id, office_id, division_id) VALUES " &
                    "('RE1', 'Ani', 'N1', 'RC', 'RO', 'RD1'), ('RE2', 'Budi', 'N2', 'RC', 'RO', 'RD2')")
        server.Exec("INSERT OR IGNORE INTO payroll (payroll_id, employee_id, payroll_month, payroll_year, payroll_hdr) VALUES " &
                    "('P1', 'RE1', 5, 2024, 20), ('P2', 'RE2', 5, 2024, 21), ('P3', 'RE1', 6, 2024, 22)")
        server.Exec("INSERT OR IGNORE INTO payrollhistory (payroll_id, component_id, payrollhistory_amount) VALUES " &
                    "('P1', 'upah', 5000000), ('P1', 'Uang_Transport', 200000), ('P2', 'upah', 4000000), ('P3', 'upah', 7000000)")
        server.Exec("INSERT OR IGNORE INTO incentive (incentive_id, employee_id, incentive_month, incentive_year, incentive_tasks, incentive_amount) VALUES " &
                    "('I1', 'RE1', 5, 2024, 2, 100), ('I2', 'RE1', 6, 2024, 3, 300), ('I3', 'RE2', 5, 2024, 1, 200)")
        server.Exec("INSERT OR IGNORE INTO overtime (overtime_id, employee_id, overtime_date, overtime_hours, overtime_isholiday, overtime_meal) VALUES " &
                    "('T1', 'RE1', '2024-05-03', 3, 0, 1), ('T2', 'RE2', '2024-05-04', 9, 1, 0)")
    End Sub

    ''' <summary>
    ''' Opens the report as the start program does, picks May 2024 and the given division (with
    ''' its company and office, which the screens need above it) or office, previews it and gives
    ''' the rows.
    ''' </summary>
    Private Function Preview(ByVal host As StandInHost, ByVal screen As HRDSALRPTWS.uiRptBase, Optional ByVal division As String = "0", Optional ByVal more As Action(Of Control) = Nothing, Optional ByVal office As String = "RO") As ArrayList
        Dim rows As ArrayList = Nothing
        Ui.Run(Sub()
                   host.Main().OpenScreen(screen, "wsSalsummary.asmx", screen.Name)
                   Ui.Find(Of ComboBox)(screen, "obj_Month").SelectedValue = "5"
                   Ui.Find(Of ComboBox)(screen, "obj_Year").SelectedItem = 2024
                   If division <> "0" OrElse office <> "RO" Then
                       Ui.Find(Of ComboBox)(screen, "cboCompany").SelectedValue = "RC"
                       Ui.Find(Of ComboBox)(screen, "cboOffice").SelectedValue = office
                       Ui.Find(Of ComboBox)(screen, "cboSearchDivision").SelectedValue = division
                   End If
                   Ui.Press(screen, "tbMain", "tbtnPrintPreview")
                   rows = CType(screen.objReportViewer.LocalReport.DataSources(0).Value, ArrayList)
                   If more IsNot Nothing Then more(screen)
               End Sub)
        Return rows
    End Function

    ''' <summary>
    ''' Previews the report on the same screen again with the company set back to all while the
    ''' office and division stay chosen, and gives the names of the rows.
    ''' </summary>
    Private Shared Function AllCompanies(ByVal screen As Control) As String()
        Ui.Find(Of ComboBox)(screen, "cboCompany").SelectedValue = "0"
        Ui.Press(screen, "tbMain", "tbtnPrintPreview")
        Return (From r In CType(CType(screen, HRDSALRPTWS.uiRptBase).objReportViewer.LocalReport.DataSources(0).Value, ArrayList).Cast(Of Object)()
                Order By r.employee_name Select CStr(r.employee_name)).ToArray()
    End Function

    <Fact>
    Public Sub PayrollSummaryTotalsEachEmployeeAndNarrowsByDivision()
        Dim rows As ArrayList = Preview(Server, New HRDSALRPTWS.uiRptRekapGaji)
        Assert.Equal({"Ani:5000000:200000:20", "Budi:4000000:0:21"},
                     From r In rows.Cast(Of Object)() Order By r.employee_name Select String.Format("{0}:{1:0}:{2:0}:{3}", r.employee_name, r.Upah, r.Uang_Transport, r.hdr))
        Dim all As String() = Nothing
        rows = Preview(Server, New HRDSALRPTWS.uiRptRekapGaji, "RD2", Sub(screen) all = AllCompanies(screen))
        Assert.Equal("Budi", Assert.Single(rows).employee_name)
        Assert.Equal({"Ani", "Budi"}, all)
    End Sub

    <Fact>
    Public Sub IncentiveReportKeepsOnlyTheChosenMonth()
        Dim rows As ArrayList = Preview(Server, New HRDSALRPTWS.uiRptInsentif)
        Assert.Equal({"Ani:100", "Budi:200"}, From r In rows.Cast(Of Object)() Order By r.employee_name Select String.Format("{0}:{1:0}", r.employee_name, r.insentif))
        Dim all As String() = Nothing
        rows = Preview(Server, New HRDSALRPTWS.uiRptInsentif, "RD1", Sub(screen) all = AllCompanies(screen))
        Assert.Equal("Ani", Assert.Single(rows).employee_name)
        Assert.Equal({"Ani", "Budi"}, all)
    End Sub

    <Fact>
    Public Sub OvertimeRecapSplitsTheHours()
        Dim rows As ArrayList = Preview(Server, New HRDSALRPTWS.uiRptRekapLemburAll)
        Assert.Equal({"Ani:1:2:0:0:0:3:1", "Budi:0:0:7:1:1:9:0"},
                     From r In rows.Cast(Of Object)() Order By r.employee_name
                     Select String.Format("{0}:{1:0}:{2:0}:{3:0}:{4:0}:{5:0}:{6:0}:{7:0}", r.employee_name, r.hkx1, r.hkx2, r.hlx2, r.hlx3, r.hlx4, r.jmljamlembur, r.jamuml))
        Dim all As String() = Nothing
        rows = Preview(Server, New HRDSALRPTWS.uiRptRekapLemburAll, "RD1", Sub(screen) all = AllCompanies(screen))
        Assert.Equal("Ani", Assert.Single(rows).employee_name)
        Assert.Equal({"Ani", "Budi"}, all)
        Assert.Empty(Preview(Server, New HRDSALRPTWS.uiRptRekapLemburAll, office:="RO2"))
    End Sub

    <Fact>
    Public Sub CsvExportWritesTheHeaderAndTheRowsOfTheMonth()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".csv")
        Preview(Server, New HRDSALRPTWS.uiRptInsentif, more:=
                Sub(screen)
                    Ui.WhenFileDialog("Save File As", file, "Save")
                    Ui.Find(Of Button)(screen, "Button1").PerformClick()
                End Sub)
        Dim lines() As String = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
        Assert.Equal(3, lines.Length)
        Assert.Contains("employee_name", lines(0).Split(","c))
        Assert.Contains(lines, Function(l) l.Contains("Ani"))
    End Sub

    <Fact>
    Public Sub AnErrorOfTheServiceIsShownWithAnEmptyReport()
        Using broken As New StandInHost
            broken.Exec("DROP TABLE payrollhistory")
            broken.Exec("DROP TABLE incentive")
            Assert.Empty(Preview(broken, New HRDSALRPTWS.uiRptRekapGaji))
            Assert.Equal({"Cannot Retrieve Data"}, Ui.Messages)
            Assert.Empty(Preview(broken, New HRDSALRPTWS.uiRptInsentif))
            Assert.Equal({"Cannot Retrieve Data"}, Ui.Messages)
        End Using
    End Sub
End Class
