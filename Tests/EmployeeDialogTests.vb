''' <summary>
''' The dialogs and helpers of the employee master screen (EMP01HR): the place-of-birth, race and bank
''' pickers, the query builder, preview and print, and the photo; the screen opened from the start
''' program's menu entry against the stand-in server.
''' </summary>
Public Class EmployeeDialogTests
    Implements IClassFixture(Of StandInHost)
    ''' <summary>
    ''' This is one host per class, shared by all its tests.
    ''' </summary>
    Private ReadOnly Server As StandInHost

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this seeding runs again every
    ''' time. INSERT OR IGNORE keeps the repeated inserts from failing on keys that already exist.
    ''' </summary>
    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
        server.SeedStructure()
        server.Exec("INSERT OR IGNORE INTO placeofbirth (placeofbirth_id, placeofbirth_name) VALUES ('PB1', 'Bandung'), ('PB2', 'Surabaya')")
        server.Exec("INSERT OR IGNORE INTO race (race_id, race_name) VALUES ('R1', 'Sunda'), ('R2', 'Jawa')")
        server.Exec("INSERT OR IGNORE INTO bank (bank_id, bank_name) VALUES ('B1', 'BCA'), ('B2', 'BNI'), ('B3', 'Mandiri')")
        ' Two complete employees, so that either can be saved.
        For Each e As String() In {New String() {"DA", "Adi"}, New String() {"DB", "Bayu"}}
            ' The six placeholders are filled in order: id, name, then the id with the prefixes
            ' NIK-, NPWP-, ID- and KK-. For DA that gives NIK-DA, NPWP-DA, ID-DA and KK-DA.
            server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, company_id, office_id, employee_npwp, employee_idno, employee_kkno, employee_mail, " &
                        "employee_placeofbirthid, employee_gender, employee_citizenship, employee_religion, employee_maritalstatus, employee_bloodtype, employee_address1, employee_notelp1, " &
                        "employee_entrydate, group_id, groupcompany_id, division_id, department_id, unit_id, grade_id, position_id, employeetype_id, employeetypedetail_id) " &
                        "VALUES (?, ?, ?, 'C1', 'O1', ?, ?, ?, 'x@localhost', 'PB1', 'Male', 'WNI', 'Islam', 'Single', 'A', 'Jalan Lama', '0811', " &
                        "'2020-01-06', 'G1', 'GC1', 'D1', 'DP1', 'U1', 'GR1', 'P1', 'T1', 'TD1')", e(0), e(1), "NIK-" & e(0), "NPWP-" & e(0), "ID-" & e(0), "KK-" & e(0))
        Next
    End Sub

    ''' <summary>
    ''' Each call works on a fresh screen made by OpenScreen.
    ''' </summary>
    Private Sub OnScreen(ByVal steps As Action(Of EMP01HR.uiMstEmployee))
        Ui.Run(Sub() steps(OpenScreen()))
    End Sub

    ''' <summary>
    ''' The screen is opened through frmMain.OpenScreen with the service name and title the menu
    ''' uses. It is returned so that a test can open a second screen alongside the first.
    ''' </summary>
    Private Function OpenScreen() As EMP01HR.uiMstEmployee
        Dim screen As New EMP01HR.uiMstEmployee
        Server.Main().OpenScreen(screen, "wsHRMS02.asmx", "Master Employee")
        Return screen
    End Function

    ''' <summary>
    ''' This returns one string per grid row, in the grid's order. Convert.ToString gives "" for an
    ''' empty cell.
    ''' </summary>
    Private Shared Function Ids(ByVal grid As DataGridView, ByVal column As String) As String()
        Return (From r As DataGridViewRow In grid.Rows Select Convert.ToString(r.Cells(column).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Lists the employees that meet the advanced search (all when it is empty).
    ''' </summary>
    Private Shared Sub LoadList(ByVal screen As Control, Optional ByVal criteria As String = "")
        ' Query is pressed first, and then the search fields are set. The advanced-search box is
        ' ticked only when criteria is not empty.
        Ui.Press(screen, "tbMain", "tbtnQuery")
        Ui.Find(Of CheckBox)(screen, "chkAdvSearch").Checked = criteria <> ""
        Ui.Find(Of TextBox)(screen, "txtAdvSearch").Text = criteria
        Ui.Press(screen, "tbMain", "tbtnLoad")
    End Sub

    ''' <summary>
    ''' Opens the employee on the Data tab, with the detail tab of that name shown.
    ''' </summary>
    Private Shared Sub OpenEmployee(ByVal screen As Control, ByVal id As String, ByVal tab As String)
        ' The criteria text puts the id inside single quotes. Index 1 of ftabMain is the Data tab,
        ' and it is chosen after the list has loaded.
        LoadList(screen, "employee_id = '" & id & "'")
        Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 1
        Ui.Find(Of TabControl)(screen, "ftabDataDetil").SelectedTab = Ui.Find(Of TabPage)(screen, tab)
    End Sub

    ''' <summary>
    ''' When the picker opens, makes the row with that id current and presses OK.
    ''' </summary>
    Private Shared Sub PickWhenOpen(Of T As Form)(ByVal grid As String, ByVal column As String, ByVal id As String)
        ' This must be called before the button that opens the picker is pressed. Single throws if
        ' no row, or more than one row, holds the id in that column, so a missing seed row fails
        ' the test here.
        Ui.WhenOpen(Function(f) TypeOf f Is T,
                    Sub(dlg)
                        Dim dgv As DataGridView = Ui.Find(Of DataGridView)(dlg, grid)
                        ' Making one of the row's cells current is what chooses that row for OK.
                        dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(column).Value) = id).Cells(column)
                        Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub PickersReturnTheirValuesIntoTheForm()
        OnScreen(Sub(screen)
                     OpenEmployee(screen, "DA", "ftabDataDetil_Personal")
                     PickWhenOpen(Of EMP01HR.dlgSelect_PlaceofBirth)("DgvList", "placeofbirth_id", "PB2")
                     Ui.Find(Of Button)(screen, "btn_placeofbirth").PerformClick()
                     Assert.Equal("PB2", Ui.Find(Of Control)(screen, "obj_Employee_placeofbirthid").Text)
                     Assert.Equal("Surabaya", Ui.Find(Of Control)(screen, "obj_Employee_placeofbirthname").Text)

                     PickWhenOpen(Of EMP01HR.dlgSelect_Race)("DgvList", "race_id", "R2")
                     Ui.Find(Of Button)(screen, "btn_race").PerformClick()
                     Assert.Equal("R2", Ui.Find(Of Control)(screen, "obj_Race_id").Text)
                     Assert.Equal("Jawa", Ui.Find(Of Control)(screen, "obj_race_name").Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub BankPickerAddsRekeningRows()
        OnScreen(Sub(screen)
                     OpenEmployee(screen, "DA", "ftabDataDetil_rekening")
                     Ui.WhenOpen(Function(f) TypeOf f Is EMP01HR.dlgSelect_Bank,
                                 Sub(dlg)
                                     For Each row As DataGridViewRow In Ui.Find(Of DataGridView)(dlg, "DgvList").Rows
                                         If {"B1", "B3"}.Contains(CStr(row.Cells("bank_id").Value)) Then row.Cells("check").Value = True
                                     Next
                                     Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
                                 End Sub)
                     Ui.Press(screen, "tbMain", "tbtnRowAdd")
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstEmployeeRekening")
                     Assert.Equal({"B1", "B3"}, Ids(grid, "bank_id"))
                     Assert.Equal({"BCA", "Mandiri"}, Ids(grid, "bank_name"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub QueryBuilderTextFiltersTheList()
        OnScreen(Sub(screen)
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstEmployee")
                     LoadList(screen)
                     Assert.Equal(2, grid.Rows.Count)
                     Ui.WhenOpen(Function(f) TypeOf f Is EMP01HR.dlgQueryBuilder,
                                 Sub(dlg)
                                     Ui.Find(Of ComboBox)(dlg, "cboColumn").SelectedItem = "employee_name"
                                     Ui.Find(Of ComboBox)(dlg, "cboOperator").SelectedItem = "="
                                     Ui.Find(Of TextBox)(dlg, "txtValue").Text = "Bayu"
                                     Ui.Find(Of Button)(dlg, "btnAdd").PerformClick()
                                     Ui.Find(Of Button)(dlg, "OK_Button").PerformClick()
                                 End Sub)
                     Dim link As LinkLabel = Ui.Find(Of LinkLabel)(screen, "lnkBuilder")
                     ' OnLinkClicked is protected, so it is called through reflection with the
                     ' first link. This raises LinkClicked the way a click would.
                     GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                     Assert.Equal("employee_name = 'Bayu'", Ui.Find(Of TextBox)(screen, "txtAdvSearch").Text)
                     Ui.Find(Of CheckBox)(screen, "chkAdvSearch").Checked = True
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Assert.Equal({"DB"}, Ids(grid, "employee_id"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub PreviewAndPrintMakeAPageForEachSelectedEmployee()
        ' The PDF path is fixed. It is deleted before the empty-selection print, so its existence
        ' at the end shows that the second print wrote it.
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "uiMstEmployee.pdf")
        OnScreen(Sub(screen)
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstEmployee")
                     LoadList(screen)
                     Assert.Equal(2, grid.Rows.Count)

                     ' Nothing selected: only the warning, no window and no document.
                     grid.ClearSelection()
                     File.Delete(pdf)
                     Ui.Press(screen, "tbMain", "tbtnPrintPreview")
                     Assert.Equal({"Belum ada data yang dipilih"}, Ui.Messages)
                     Ui.Press(screen, "tbMain", "tbtnPrint")
                     Assert.False(File.Exists(pdf))

                     For Each row As DataGridViewRow In grid.Rows
                         row.Selected = True
                     Next
                     ' Starting at -1 makes the count check fail if the preview window never
                     ' opened. Each PictureBox holding an image is counted as one rendered page.
                     Dim pages As Integer = -1
                     Ui.WhenOpen(Function(f) f.Text = "Print Preview - uiMstEmployee",
                                 Sub(preview)
                                     pages = Ui.AllControls(preview).OfType(Of PictureBox).Count(Function(p) p.Image IsNot Nothing)
                                     ' The preview window is closed from inside the handler.
                                     preview.Close()
                                 End Sub)
                     Ui.Press(screen, "tbMain", "tbtnPrintPreview")
                     Assert.Equal(2, pages)
                     Ui.Press(screen, "tbMain", "tbtnPrint")
                 End Sub)
        ' Code page 28591 (ISO-8859-1) maps every byte to exactly one character, so the binary
        ' parts of the PDF decode without loss and the regex can scan the whole file.
        Dim content As String = System.Text.Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(pdf))
        ' The negative lookahead keeps "/Type /Pages" (the page tree node) from matching. With two
        ' selected employees, two page objects are expected.
        Assert.Equal(2, Regex.Matches(content, "/Type\s*/Page(?![a-zA-Z])").Count)
    End Sub

    <Fact>
    Public Sub PhotoSavedWithAnEmployeeIsServedBack()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName
        Dim photo As String = Path.Combine(folder, "face.jpg")
        Using bmp As New Bitmap(2, 2)
            bmp.SetPixel(0, 0, Color.Red)
            bmp.Save(photo, Imaging.ImageFormat.Jpeg)
        End Using
        Dim served() As Byte = Nothing
        OnScreen(Sub(screen)
                     OpenEmployee(screen, "DB", "ftabDataDetil_Personal")
                     Ui.WhenFileDialog("Browse", photo, "Open")
                     Ui.Find(Of Button)(screen, "btnPhoto").PerformClick()
                     ' After browsing, the photo field holds the employee id plus ".jpg", so DB
                     ' gives "DB.jpg".
                     Assert.Equal("DB.jpg", Ui.Find(Of TextBox)(screen, "obj_Employee_photo").Text)
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.Contains("Data Saved", Ui.Messages)
                     Using web As New WebClient
                         ' The saved photo is read back over HTTP from the host's port under
                         ' /TransientStorage, using that same file name.
                         served = web.DownloadData("http://127.0.0.1:" & Server.Port & "/TransientStorage/DB.jpg")
                     End Using

                     ' A second screen reloads DB, which shows the saved photo is loaded again
                     ' into PictureBox1.
                     Dim again As EMP01HR.uiMstEmployee = OpenScreen()
                     OpenEmployee(again, "DB", "ftabDataDetil_Personal")
                     Assert.NotNull(Ui.Find(Of PictureBox)(again, "PictureBox1").Image)
                 End Sub)
        ' This comparison runs after Ui.Run has returned, against the bytes captured inside it.
        ' The temporary folder is then deleted recursively.
        Assert.Equal(File.ReadAllBytes(photo), served)
        Directory.Delete(folder, True)
    End Sub
End Class
