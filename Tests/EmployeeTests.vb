''' <summary>
''' The employee master screen (EMP01HR), opened from the start program's menu entry against the
''' stand-in server.
''' </summary>
Public Class EmployeeTests
    Implements IClassFixture(Of StandInHost)
    ''' <summary>
    ''' This is one host per class, shared by all its tests.
    ''' </summary>
    Private ReadOnly Server As StandInHost

    ''' <summary>
    ''' Three employees are seeded: EA and EB in office O1, EC in O2, all in company C1. INSERT OR
    ''' IGNORE lets this seeding repeat for each test without failing.
    ''' </summary>
    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
        server.SeedStructure()
        For Each e As String() In {New String() {"EA", "Adi", "O1"}, New String() {"EB", "Bayu", "O1"}, New String() {"EC", "Cici", "O2"}}
            ' The placeholders take, in order, the id, the name, the id prefixed with NIK-, and
            ' the office.
            server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, office_id, company_id) VALUES (?, ?, ?, ?, 'C1')", e(0), e(1), "NIK-" & e(0), e(2))
        Next
        ' EA is complete, so that it can be saved again.
        server.Exec("INSERT OR IGNORE INTO placeofbirth (placeofbirth_id, placeofbirth_name) VALUES ('PB1', 'Bandung')")
        ' This fills in every remaining column for EA, including a past entry date and a gender,
        ' which the save checks in FormErrorBlocksTheSave rely on.
        server.Exec("UPDATE employee SET employee_npwp = 'NPWP-A', employee_idno = 'ID-A', employee_kkno = 'KK-A', employee_mail = 'adi@localhost', employee_placeofbirthid = 'PB1', " &
                    "employee_gender = 'Male', employee_citizenship = 'WNI', employee_religion = 'Islam', employee_maritalstatus = 'Single', employee_bloodtype = 'A', " &
                    "employee_address1 = 'Jalan Lama', employee_notelp1 = '0811', employee_entrydate = '2020-01-06', group_id = 'G1', groupcompany_id = 'GC1', division_id = 'D1', " &
                    "department_id = 'DP1', unit_id = 'U1', grade_id = 'GR1', position_id = 'P1', employeetype_id = 'T1', employeetypedetail_id = 'TD1' WHERE employee_id = 'EA'")
        ' EA has two education rows. RecordsAreWalkedEditedAndTheirRowsDeleted deletes the second
        ' one and expects only "School" to remain.
        server.Exec("INSERT OR IGNORE INTO employeeeducation (employee_id, employeeeducation_id, employeeeducation_name) VALUES ('EA', '1', 'School'), ('EA', '2', 'College')")
    End Sub

    ''' <summary>
    ''' Each call makes a new screen and opens it through frmMain.OpenScreen before the steps run on
    ''' it.
    ''' </summary>
    Private Sub OnScreen(ByVal steps As Action(Of EMP01HR.uiMstEmployee))
        Ui.Run(Sub()
                   Dim screen As New EMP01HR.uiMstEmployee
                   Server.Main().OpenScreen(screen, "wsHRMS02.asmx", "Master Employee")
                   steps(screen)
               End Sub)
    End Sub

    ''' <summary>
    ''' This returns one string per grid row, in the grid's order, with "" for an empty cell.
    ''' </summary>
    Private Shared Function Ids(ByVal grid As DataGridView, ByVal column As String) As String()
        Return (From r As DataGridViewRow In grid.Rows Select Convert.ToString(r.Cells(column).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Lists the employees whose ids start with "E" (those of this class), two to a page.
    ''' </summary>
    Private Shared Sub LoadList(ByVal screen As Control)
        ' The page size is set to 2 before loading. Three matching employees therefore give two
        ' pages: EA and EB on the first, EC on the second.
        Ui.Press(screen, "tbMain", "tbtnQuery")
        Ui.Find(Of ToolStrip)(screen, "bnList").Items("bnrow").Text = "2"
        Ui.Find(Of CheckBox)(screen, "chkAdvSearch").Checked = True
        Ui.Find(Of TextBox)(screen, "txtAdvSearch").Text = "employee_id LIKE 'E%'"
        Ui.Press(screen, "tbMain", "tbtnLoad")
    End Sub

    <Fact>
    Public Sub ListPagesAndSearches()
        OnScreen(Sub(screen)
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstEmployee")
                     LoadList(screen)
                     Assert.Equal(2, grid.Rows.Count)
                     Assert.Equal("2", Ui.Find(Of ToolStrip)(screen, "bnList").Items("bntotalPages").Text)
                     Ui.Press(screen, "bnList", "bnMoveNextItem")
                     Assert.Single(grid.Rows)

                     Ui.Find(Of ToolStrip)(screen, "bnList").Items("bnrow").Text = "20"
                     Ui.Find(Of CheckBox)(screen, "chkCategories").Checked = True
                     Dim category As ComboBox = Ui.Find(Of ComboBox)(screen, "cboCategories")
                     Dim search As TextBox = Ui.Find(Of TextBox)(screen, "txtSearch")
                     category.SelectedItem = "NIK"
                     search.Text = "nik-ea;NIK-EC "
                     ' Moving to the first page loads the list again with the category filter now
                     ' in force.
                     Ui.Press(screen, "bnList", "bnMoveFirstItem")
                     ' The ids are sorted before comparing, so the grid's order is not assumed.
                     Assert.Equal({"EA", "EC"}, Ids(grid, "employee_id").OrderBy(Function(x) x))
                     category.SelectedItem = "NAME"
                     search.Text = "ay"
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Assert.Equal({"EB"}, Ids(grid, "employee_id"))
                     category.SelectedItem = "ID"
                     search.Text = "EA;EB;EC"
                     Ui.Find(Of CheckBox)(screen, "chkOffice").Checked = True
                     Dim office As ComboBox = Ui.Find(Of ComboBox)(screen, "cboOffice")
                     Ui.DropDown(office)
                     office.SelectedValue = "O2"
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Assert.Equal({"EC"}, Ids(grid, "employee_id"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub NewEmployeeWithDetailsIsSavedListedAndReopened()
        OnScreen(Sub(screen)
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     ' The cascade: each list holds the children of the parent chosen above it.
                     Dim pick = Sub(name As String, value As String, offered As String())
                                    Dim combo As ComboBox = Ui.Find(Of ComboBox)(screen, name)
                                    ' Each list gets focus before its value is set. Passing
                                    ' Nothing for offered skips the check on the list's contents.
                                    combo.Focus()
                                    If offered IsNot Nothing Then Assert.Equal(offered, Ui.DropDown(combo))
                                    combo.SelectedValue = value
                                End Sub
                     ' The four lists of fixed items are chosen by position, as a click does.
                     Dim fill = Sub(nik As String)
                                    pick("obj_Company_id", "C1", Nothing)
                                    pick("obj_Office_id", "O1", {"0", "O1"})
                                    pick("obj_group_id", "G1", {"0", "G1"})
                                    pick("obj_companygroup_id", "GC1", {"0", "GC1"})
                                    pick("obj_Division_id", "D1", {"0", "D1"})
                                    pick("obj_Department_id", "DP1", {"0", "DP1"})
                                    pick("obj_Unit_id", "U1", {"0", "U1"})
                                    pick("obj_Grade_id", "GR1", Nothing)
                                    pick("obj_Position_id", "P1", {"0", "P1"})
                                    pick("obj_employeetype_id", "T1", Nothing)
                                    pick("obj_employeetypedetail_id", "TD1", {"0", "TD1"})
                                    For Each name As String In {"obj_Employee_gender", "obj_Employee_religion", "obj_Employee_maritalstatus", "obj_Employee_bloodtype"}
                                        Ui.Find(Of ComboBox)(screen, name).Focus()
                                        ' Index 0 is chosen in each of the four fixed lists. The
                                        ' second save below expects these to be stored as Male,
                                        ' Islam, Single and A.
                                        Ui.Find(Of ComboBox)(screen, name).SelectedIndex = 0
                                    Next
                                    Dim entry As DateTimePicker = Ui.Find(Of DateTimePicker)(screen, "obj_Employee_entrydate")
                                    entry.Focus()
                                    ' A past date is used on purpose, because
                                    ' FormErrorBlocksTheSave shows that an entry date of today is
                                    ' rejected.
                                    entry.Value = New Date(2024, 3, 1)
                                    For Each field As String() In {New String() {"obj_Employee_personalid", nik}, New String() {"obj_Employee_npwp", "NPWP-1"},
                                                                   New String() {"obj_Employee_Idno", "ID-1"}, New String() {"Obj_KK", "KK-1"}, New String() {"obj_email", "dewi@localhost"},
                                                                   New String() {"obj_Employee_placeofbirthname", "Bandung"}, New String() {"obj_Employee_citizenship", "WNI"},
                                                                   New String() {"obj_Employee_address1", "Jalan Satu"}, New String() {"obj_Employee_notelp1", "0812"},
                                                                   New String() {"obj_Employee_name", "Dewi"}}
                                        Ui.Type(Ui.Find(Of Control)(screen, field(0)), field(1))
                                    Next
                                End Sub
                     fill("NIK-NEW")
                     Dim details As TabControl = Ui.Find(Of TabControl)(screen, "ftabDataDetil")
                     For Each row As String() In {New String() {"ftabDataDetil_Detil", "DgvMstEmployeeeducation", "employeeeducation_name", "University"},
                                                  New String() {"ftabDataDetil_Family", "DgvMstEmployeefamily", "employeefamily_name", "Eka"},
                                                  New String() {"ftabDataDetil_Contract", "DgvMstEmployeecontract", "employeecontract_no", "K-1"}}
                         ' Each detail tab is selected before Add Row is pressed. The row added
                         ' lands at index 0 of that tab's grid, where its one value is written.
                         details.SelectedTab = Ui.Find(Of TabPage)(screen, row(0))
                         Ui.Press(screen, "tbMain", "tbtnRowAdd")
                         Ui.Find(Of DataGridView)(screen, row(1)).Rows(0).Cells(row(2)).Value = row(3)
                     Next
                     Ui.Press(screen, "tbMain", "tbtnSave")

                     ' The new id is not known in advance, so the record is looked up by NIK
                     ' together with office, unit and type detail. Each of these is a value set by
                     ' fill.
                     Dim id As Object = Server.Scalar("SELECT employee_id FROM employee WHERE employee_personalid = 'NIK-NEW' AND office_id = 'O1' AND unit_id = 'U1' AND employeetypedetail_id = 'TD1'")
                     ' If the record was not saved, the failure shows every message joined by "|".
                     Assert.True(id IsNot Nothing, String.Join("|", Ui.Messages))
                     Assert.Equal("University", Server.Scalar("SELECT employeeeducation_name FROM employeeeducation WHERE employee_id = ?", id))
                     Assert.Equal("Eka", Server.Scalar("SELECT employeefamily_name FROM employeefamily WHERE employee_id = ?", id))
                     Assert.Equal("K-1", Server.Scalar("SELECT employeecontract_no FROM employeecontract WHERE employee_id = ?", id))
                     Assert.Contains(CStr(id), Ids(Ui.Find(Of DataGridView)(screen, "DgvMstEmployee"), "employee_id"))
                     Assert.Equal({"University"}, Ids(Ui.Find(Of DataGridView)(screen, "DgvMstEmployeeeducation"), "employeeeducation_name"))
                     Assert.Equal({"K-1"}, Ids(Ui.Find(Of DataGridView)(screen, "DgvMstEmployeecontract"), "employeecontract_no"))

                     ' After New, the choices of the record shown before are not kept, so the same ones are stored.
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     details.SelectedTab = Ui.Find(Of TabPage)(screen, "ftabDataDetil_Personal")
                     fill("NIK-NEXT")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     ' SQLite's || joins the four columns, so four index-0 choices read back as
                     ' "Male|Islam|Single|A".
                     Assert.Equal("Male|Islam|Single|A", Server.Scalar("SELECT employee_gender || '|' || employee_religion || '|' || employee_maritalstatus || '|' || employee_bloodtype FROM employee WHERE employee_personalid = 'NIK-NEXT'"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub FormErrorBlocksTheSave()
        ' A record with only a name is rejected: the single message names the NIK, and the
        ' employee count stays the same.
        OnScreen(Sub(screen)
                     Dim count As Object = Server.Scalar("SELECT count(*) FROM employee")
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Employee_name"), "No NIK")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     ' Assert.Single returns the only message, and that message must contain
                     ' "NIK".
                     Assert.Contains("NIK", Assert.Single(Ui.Messages))
                     Assert.Equal(count, Server.Scalar("SELECT count(*) FROM employee"))
                 End Sub)
        ' A complete employee, entered today and then with no gender chosen.
        OnScreen(Sub(screen)
                     ' EA is loaded first, and it is the employee shown on the Data tab.
                     LoadList(screen)
                     Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 1
                     Dim entry As DateTimePicker = Ui.Find(Of DateTimePicker)(screen, "obj_Employee_entrydate")
                     entry.Focus()
                     ' Saving with today's entry date brings up the first message. The date is
                     ' then set back, and the gender is cleared, which brings up the second.
                     entry.Value = Today
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     entry.Value = New Date(2020, 1, 6)
                     Ui.Type(Ui.Find(Of ComboBox)(screen, "obj_Employee_gender"), "")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     ' The messages are exactly these two, in this order, and EA's stored gender
                     ' is unchanged, so neither save went through.
                     Assert.Equal({"Entrydate Can't Now!!!", "Please Select Gender!!!"}, Ui.Messages)
                     Assert.Equal("Male", Server.Scalar("SELECT employee_gender FROM employee WHERE employee_id = 'EA'"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub RecordsAreWalkedEditedAndTheirRowsDeleted()
        OnScreen(Sub(screen)
                     LoadList(screen)
                     Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 1
                     Dim id As TextBox = Ui.Find(Of TextBox)(screen, "obj_Employee_id")
                     Assert.Equal("EA", id.Text)
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Equal("EB", id.Text)
                     Ui.Press(screen, "tbMain", "tbtnPrev")
                     Assert.Equal("EA", id.Text)
                     Ui.Press(screen, "tbMain", "tbtnLast")
                     Assert.Equal("EB", id.Text)
                     Ui.Press(screen, "tbMain", "tbtnFirst")
                     Assert.Equal("EA", id.Text)

                     Dim education As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstEmployeeeducation")
                     Assert.Equal(2, education.Rows.Count)
                     Ui.Find(Of TabControl)(screen, "ftabDataDetil").SelectedTab = Ui.Find(Of TabPage)(screen, "ftabDataDetil_Detil")
                     ' Making a cell in row 1 current chooses the second education row (College)
                     ' as the one Delete Row removes.
                     education.CurrentCell = education.Rows(1).Cells("employeeeducation_name")
                     Ui.Press(screen, "tbMain", "tbtnRowDel")
                     Ui.Find(Of TabControl)(screen, "ftabDataDetil").SelectedTab = Ui.Find(Of TabPage)(screen, "ftabDataDetil_Address")
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Employee_address1"), "Jalan Baru")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     ' Assert.True with the joined messages shows why the save failed if the
                     ' address was not stored.
                     Assert.True("Jalan Baru" = Convert.ToString(Server.Scalar("SELECT employee_address1 FROM employee WHERE employee_id = 'EA'")), String.Join("|", Ui.Messages))
                     ' group_concat over the remaining rows gives "School" only when the College
                     ' row was deleted on the same save.
                     Assert.Equal("School", Server.Scalar("SELECT group_concat(employeeeducation_name) FROM employeeeducation WHERE employee_id = 'EA'"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheEmployee()
        ' ZZ is inserted only by this test, with just an id, a name and a NIK.
        Server.Exec("INSERT INTO employee (employee_id, employee_name, employee_personalid) VALUES ('ZZ', 'Zaki', 'NIK-ZZ')")
        OnScreen(Sub(screen)
                     Ui.Press(screen, "tbMain", "tbtnQuery")
                     Ui.Find(Of CheckBox)(screen, "chkCategories").Checked = True
                     Ui.Find(Of ComboBox)(screen, "cboCategories").SelectedItem = "ID"
                     Ui.Find(Of TextBox)(screen, "txtSearch").Text = "ZZ"
                     ' The ID search with "ZZ" puts only that employee on the Data tab.
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 1
                     ' A Yes is queued before Delete is pressed. After the press, the employee's
                     ' row must be gone from the table.
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Press(screen, "tbMain", "tbtnDel")
                     Assert.Null(Server.Scalar("SELECT employee_id FROM employee WHERE employee_id = 'ZZ'"))
                 End Sub)
    End Sub
End Class
