''' <summary>
''' The movement dialog (EMPMUTASI) and the employee picker (PAY01HRALL), opened as the start program opens them,
''' against the stand-in server.
''' </summary>
Public Class DialogTests
    Implements IClassFixture(Of StandInHost)
    ''' <summary>
    ''' Because the class implements IClassFixture, xUnit creates one StandInHost and passes it to
    ''' every test in this class, so rows seeded by one test stay there for the next.
    ''' </summary>
    Private ReadOnly Server As StandInHost

    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
    End Sub

    ''' <summary>
    ''' The steps for dlgSelect_Mutation are registered before OpenDialog is called. The value
    ''' OpenDialog returns is kept in result by the lambda and read once Ui.Run has returned.
    ''' </summary>
    Private Function OpenMutation(ByVal steps As Action(Of Form)) As Object
        Dim result As Object = Nothing
        Ui.Run(Sub()
                   Dim main As HRMS.frmMain = Server.Main()
                   Ui.WhenOpen(Function(f) TypeOf f Is EMPMUTASI.dlgSelect_Mutation, steps)
                   result = main.OpenDialog(New EMPMUTASI.dlgSelect_Mutation, New EMPMUTASI.uiBase)
                   ' The last message must equal frmMain.Describe of the returned value. This
                   ' check runs for every use of OpenMutation, including the cancelled one where
                   ' result is Nothing.
                   Assert.Equal(HRMS.frmMain.Describe(result), Ui.Messages.Last)
               End Sub)
        Return result
    End Function

    <Fact>
    Public Sub MovementCascadesAndReturnsTheStructure()
        Server.SeedStructure()
        Dim result As Object = OpenMutation(
            Sub(dlg)
                Ui.Find(Of ComboBox)(dlg, "obj_Company_id").SelectedValue = "C1"
                Dim office As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Office_id")
                Assert.Equal({"0", "O1"}, Ui.DropDown(office))
                office.SelectedValue = "O1"
                Dim group As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_group_id")
                Assert.Equal({"0", "G1"}, Ui.DropDown(group))
                group.SelectedValue = "G1"
                Dim groupcompany As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_groupcompany_id")
                Assert.Equal({"0", "GC1"}, Ui.DropDown(groupcompany))
                groupcompany.SelectedValue = "GC1"
                Dim division As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Division_id")
                Assert.Equal({"0", "D1"}, Ui.DropDown(division))
                division.SelectedValue = "D1"
                Dim department As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Department_id")
                Assert.Equal({"0", "DP1"}, Ui.DropDown(department))
                department.SelectedValue = "DP1"
                Dim unit As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Unit_id")
                Assert.Equal({"0", "U1"}, Ui.DropDown(unit))
                unit.SelectedValue = "U1"
                Ui.Find(Of ComboBox)(dlg, "obj_Grade_id").SelectedValue = "GR2"
                Dim position As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Position_id")
                Assert.Equal({"0", "P2"}, Ui.DropDown(position))
                position.SelectedValue = "P2"
                Ui.Find(Of ComboBox)(dlg, "obj_mutation").SelectedValue = "Promotion"
                Ui.Find(Of TextBox)(dlg, "obj_sk_no").Text = "SK-7"
                Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
            End Sub)
        ' The result is a Collection whose "tblComp" entry is a DataTable. Its first row carries
        ' the mutation type, the document number and the eight chosen structure ids.
        Dim row As DataRow = CType(CType(result, Collection)("tblComp"), DataTable).Rows(0)
        Assert.Equal("Promotion", row("employeemutation_type"))
        Assert.Equal("SK-7", row("employeemutation_sk"))
        Assert.Equal({"O1", "G1", "GC1", "D1", "DP1", "U1", "GR2", "P2"},
                     {row("office_id"), row("group_id"), row("groupcompany_id"), row("division_id"), row("department_id"), row("unit_id"), row("grade_id"), row("position_id")})
    End Sub

    <Fact>
    Public Sub PermanentReturnsTheStatusAndLeavesCompanyUsableAfterwards()
        Server.SeedStructure()
        Dim result As Object = OpenMutation(
            Sub(dlg)
                Dim mutation As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_mutation")
                Dim company As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_Company_id")
                mutation.SelectedValue = "Permanent"
                Assert.False(company.Enabled)
                mutation.SelectedValue = "Rotation"
                Assert.True(company.Enabled)
                mutation.SelectedValue = "Permanent"
                Ui.Find(Of ComboBox)(dlg, "obj_status_id").SelectedValue = "T2"
                Dim detail As ComboBox = Ui.Find(Of ComboBox)(dlg, "obj_statusdetail_id")
                Assert.Equal({"0", "TD2"}, Ui.DropDown(detail))
                detail.SelectedValue = "TD2"
                Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
            End Sub)
        Dim row As DataRow = CType(CType(result, Collection)("tblComp"), DataTable).Rows(0)
        Assert.Equal("Permanent", row("employeemutation_type"))
        Assert.Equal("T2", row("employeetype_id"))
        Assert.Equal("TD2", row("employeetypedetail_id"))
    End Sub

    <Fact>
    Public Sub CancelReturnsNothing()
        ' Pressing Cancel gives Nothing. The Describe check inside OpenMutation is still run
        ' against that Nothing.
        Assert.Null(OpenMutation(Sub(dlg) Ui.Find(Of Button)(dlg, "Cancel_Button").PerformClick()))
    End Sub

    ''' <summary>
    ''' This follows the same order as OpenMutation (register the steps, then call OpenDialog), but
    ''' it makes no check on the messages.
    ''' </summary>
    Private Function OpenPicker(ByVal steps As Action(Of Form)) As Object
        Dim result As Object = Nothing
        Ui.Run(Sub()
                   Dim main As HRMS.frmMain = Server.Main()
                   Ui.WhenOpen(Function(f) TypeOf f Is PAY01HRALL.dlgSelect_Employee, steps)
                   result = main.OpenDialog(New PAY01HRALL.dlgSelect_Employee, New PAY01HRALL.uiBase)
               End Sub)
        Return result
    End Function

    <Fact>
    Public Sub PickerLoadsTheEmployeesAndReturnsTheTickedOne()
        Server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, employee_entrydate, company_id, office_id, division_id, department_id, unit_id, grade_id, position_id, employeetype_id) " &
                    "VALUES ('E1', 'Name E1', 'NIK-E1', '2020-01-02', 'C1', 'O1', 'D1', 'DP1', 'U1', 'GR1', 'P1', 'T1')")
        ' E2 has no entry date, place or status.
        Server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid) VALUES ('E2', 'Name E2', 'NIK-E2')")
        Dim result As Object = OpenPicker(
            Sub(dlg)
                Dim grid As DataGridView = Ui.Find(Of DataGridView)(dlg, "DgvEmployee")
                Ui.Find(Of Button)(dlg, "btn_load").PerformClick()
                Assert.Equal(2, grid.Rows.Count)
                ' The grid's order is not assumed. With exactly two rows, E2 sits at 0 if the
                ' first row is E2, and at 1 otherwise.
                Dim row As Integer = If(CStr(grid.Rows(0).Cells("employee_id").Value) = "E2", 0, 1)
                Ui.Click(grid, row)
                Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
            End Sub)
        Dim picked As Collection = CType(result, Collection)
        Assert.Equal("E2", picked("employee_id"))
        Assert.Equal("NIK-E2", picked("employee_personalid"))
        Assert.Equal({"", "", ""}, {picked("employee_entrydate"), picked("unit_id"), picked("employeetype_id")})
    End Sub

    <Fact>
    Public Sub PickerOkWithNoRowTickedWarnsAndReturnsNothing()
        Server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid) VALUES ('E1', 'Name E1', 'NIK-E1')")
        Dim result As Object = OpenPicker(
            Sub(dlg)
                Ui.Find(Of Button)(dlg, "btn_load").PerformClick()
                Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
                Assert.Equal({"No Employee Selected"}, Ui.Messages)
            End Sub)
        Assert.Null(result)
    End Sub
End Class
