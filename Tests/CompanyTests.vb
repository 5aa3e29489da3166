''' <summary>
''' The company and office screens and the company-group dialog (ZALDAREL), opened from the start
''' program's menu entries against the stand-in server.
''' </summary>
Public Class CompanyTests
    Implements IClassFixture(Of StandInHost)
    ''' <summary>
    ''' One fixture instance is shared by every test in this class (xUnit class fixture), so tables
    ''' may already hold rows from other tests; that is why counts are read back from the server
    ''' instead of assumed.
    ''' </summary>
    Private ReadOnly Server As StandInHost

    ''' <summary>
    ''' xUnit hands in the shared fixture here; each test then reaches the database and the main
    ''' window through it.
    ''' </summary>
    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
    End Sub

    ''' <summary>
    ''' Opens the screen as the start program does and runs the steps on it.
    ''' </summary>
    Private Sub OnScreen(ByVal screen As Control, ByVal steps As Action(Of Control))
        ' The steps run inside Ui.Run, after OpenScreen has set the screen's host values from the
        ' main window's settings.
        Ui.Run(Sub()
                   ' OpenScreen uses the wsHRMS02.asmx service and titles the window with the
                   ' screen's type name, so the steps get the screen already configured, docked in
                   ' a 1000x700 window and shown.
                   Server.Main().OpenScreen(screen, "wsHRMS02.asmx", screen.GetType().Name)
                   steps(screen)
               End Sub)
    End Sub

    ''' <summary>
    ''' Lists the records of those ids (";" between them) and opens the first on the Data tab.
    ''' </summary>
    Private Shared Sub OpenById(ByVal screen As Control, ByVal ids As String)
        ' Query comes first so that the category and search box set below apply to the Load that
        ' follows; the box takes several ids joined by ";", as in M1;M2.
        Ui.Press(screen, "tbMain", "tbtnQuery")
        Ui.Find(Of CheckBox)(screen, "chkCategories").Checked = True
        Ui.Find(Of ComboBox)(screen, "cboCategories").SelectedItem = "ID"
        Ui.Find(Of TextBox)(screen, "txtSearchID").Text = ids
        Ui.Press(screen, "tbMain", "tbtnLoad")
        ' Tab 1 is the Data tab with the record's boxes; tab 0 holds the list, which is why
        ' callers switch to it before sorting or searching again.
        Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' The column name is spliced into the SQL while the name goes in as a ? parameter. Callers
    ''' expect Nothing when no company has that name, as the delete check does.
    ''' </summary>
    Private Function Company(ByVal column As String, ByVal name As String) As Object
        Return Server.Scalar("SELECT " & column & " FROM company WHERE company_name = ?", name)
    End Function

    <Fact>
    Public Sub CompanyListPagesAndSearches()
        ' {0:00} gives L01..L25 and List 01..List 25. With 20 rows a page, as checked below, these
        ' 25 rows always make at least two pages.
        For i As Integer = 1 To 25
            Server.Exec("INSERT INTO company (company_id, company_name) VALUES (?, ?)", String.Format("L{0:00}", i), String.Format("List {0:00}", i))
        Next
        OnScreen(New ZALDAREL.uiMstCompany,
                 Sub(screen)
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstcompany")
                     Dim pager As ToolStrip = Ui.Find(Of ToolStrip)(screen, "bnList")
                     ' Load shows page 1; its first id is kept so the later returns to page 1 can
                     ' be checked against it.
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Dim first As Object = grid.Rows(0).Cells("company_id").Value
                     Dim second As Object = Nothing
                     ' The pager's own buttons: each shows its page, of two, with that page's rows.
                     For Each move As String() In {New String() {"bnMoveNextItem", "2"}, New String() {"bnMovePreviousItem", "1"}, New String() {"bnMoveLastItem", "2"}, New String() {"bnMoveFirstItem", "1"}}
                         ' Each pair is a pager button and the page it must show. Page 1 must
                         ' start with the same row and hold 20 rows. Page 2 holds the rest:
                         ' count(*) minus 20, which is 5 if only these 25 rows exist.
                         Ui.Press(screen, "bnList", move(0))
                         Assert.Equal(move(1) & " of 2", pager.Items("bnpage").Text & " of " & pager.Items("bntotalPages").Text)
                         If move(1) = "1" Then
                             Assert.Equal({first, 20}, {grid.Rows(0).Cells("company_id").Value, grid.Rows.Count})
                         Else
                             ' The first visit to page 2 (Next) records its top row, and the later
                             ' visit (Last) must show that same row.
                             If second Is Nothing Then second = grid.Rows(0).Cells("company_id").Value
                             Assert.Equal({second, CInt(Server.Scalar("SELECT count(*) FROM company")) - 20}, {grid.Rows(0).Cells("company_id").Value, grid.Rows.Count})
                         End If
                     Next
                     ' The two pages must start with different rows, so paging really changes the
                     ' rows shown.
                     Assert.NotEqual(first, second)

                     Ui.Press(screen, "tbMain", "tbtnQuery")
                     Ui.Find(Of CheckBox)(screen, "chkCategories").Checked = True
                     Dim category As ComboBox = Ui.Find(Of ComboBox)(screen, "cboCategories")
                     category.SelectedItem = "ID"
                     ' The lowercase l07 and the trailing blank must still match L03 and L07, so
                     ' the id search ignores case and surrounding spaces.
                     Ui.Find(Of TextBox)(screen, "txtSearchID").Text = "L03;l07 "
                     ' The pager's First button, not Load, runs the search here, and it must
                     ' already apply the filter.
                     Ui.Press(screen, "bnList", "bnMoveFirstItem")
                     ' The ids are sorted before comparing because the grid's row order is not
                     ' part of the check.
                     Assert.Equal({"L03", "L07"}, (From r As DataGridViewRow In grid.Rows Select CStr(r.Cells("company_id").Value)).OrderBy(Function(x) x))
                     category.SelectedItem = "NAME"
                     ' The NAME search matches inside names: "st 1" fits List 10 to List 19, ten
                     ' rows, but not List 01 or List 20.
                     Ui.Find(Of TextBox)(screen, "txtSearchID").Text = "st 1"
                     Ui.Press(screen, "tbMain", "tbtnLoad")
                     Assert.Equal(10, grid.Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NewCompanyIsSavedListedEditedAndDeleted()
        OnScreen(New ZALDAREL.uiMstCompany,
                 Sub(screen)
                     Dim grid As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstcompany")
                     ' After New the id box is left empty; the server assigns the id, which the
                     ' last check in this block compares with the box.
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_name"), "Gamma")
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Bandung")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.Equal("Bandung", Company("company_city", "Gamma"))
                     ' The save must also write the creator column, not just the typed fields.
                     Assert.Equal("admin", Company("company_createby", "Gamma"))
                     Assert.Contains("Gamma", From r As DataGridViewRow In grid.Rows Select CStr(r.Cells("company_name").Value))
                     Assert.Equal(Company("company_id", "Gamma"), Ui.Find(Of TextBox)(screen, "obj_Company_id").Text)

                     ' A second save of the same record must update the existing row rather than
                     ' add one.
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Bogor")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.Equal("Bogor", Company("company_city", "Gamma"))

                     ' Deleted elsewhere meanwhile: the service refuses the save, and the screen says so.
                     Dim id As Object = Company("company_id", "Gamma")
                     ' The row is removed directly in the database, behind the screen, before the
                     ' next save.
                     Server.Exec("DELETE FROM company WHERE company_id = ?", id)
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Cianjur")
                     ' Messages are cleared so that Assert.Single sees only the reply to this
                     ' save.
                     Ui.Messages.Clear()
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.StartsWith("Data Cannot Be Saved", Assert.Single(Ui.Messages))
                     ' The row comes back under the same id so that the delete below has a row to
                     ' remove.
                     Server.Exec("INSERT INTO company (company_id, company_name) VALUES (?, 'Gamma')", id)

                     ' The queued Yes answers the delete's confirmation; without it the row would
                     ' not be removed.
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Press(screen, "tbMain", "tbtnDel")
                     Assert.Null(Company("company_id", "Gamma"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveBeforeMoveWritesOnYesAndStaysOnCancel()
        ' Both rows start in Solo, so a city still reading Solo proves nothing was written.
        Server.Exec("INSERT INTO company (company_id, company_name, company_city) VALUES ('M1', 'Move One', 'Solo'), ('M2', 'Move Two', 'Solo')")
        OnScreen(New ZALDAREL.uiMstCompany,
                 Sub(screen)
                     ' OpenById leaves the screen on the Data tab with whichever of M1 and M2 is
                     ' shown first; its id is read back rather than assumed.
                     OpenById(screen, "M1;M2")
                     Dim id As TextBox = Ui.Find(Of TextBox)(screen, "obj_Company_id")
                     Dim first As String = id.Text
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Depok")

                     ' Cancel on the save-before-move prompt must keep the same record and leave
                     ' the database untouched.
                     Ui.Answers.Enqueue(DialogResult.Cancel)
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Equal(first, id.Text)
                     Assert.Equal("Solo", Server.Scalar("SELECT company_city FROM company WHERE company_id = ?", first))

                     ' Yes must write the pending edit of the first record before moving on.
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Equal("Depok", Server.Scalar("SELECT company_city FROM company WHERE company_id = ?", first))
                     ' Saved by Yes and not edited since: a move asks nothing.
                     Ui.Find(Of TextBox)(screen, "obj_Company_name").Focus()
                     ' The name box gets focus first so that the check below covers leaving a box
                     ' without changing it.
                     Ui.Messages.Clear()
                     Ui.Press(screen, "tbMain", "tbtnPrev")
                     Assert.Empty(Ui.Messages)

                     ' Saved and not edited since: leaving the box changes nothing, so New asks nothing.
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Klaten")
                     ' An explicit Save followed by focus alone must also leave the record
                     ' unmarked.
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Ui.Find(Of TextBox)(screen, "obj_Company_name").Focus()
                     Ui.Messages.Clear()
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     Assert.Empty(Ui.Messages)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CompanyWithoutNameIsRefused()
        OnScreen(New ZALDAREL.uiMstCompany,
                 Sub(screen)
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     ' Only the city is filled in; the missing name must get exactly one message
                     ' and no row.
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_Company_city"), "Nameless")
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.Single(Ui.Messages)
                     Assert.Null(Server.Scalar("SELECT company_id FROM company WHERE company_city = 'Nameless'"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub OfficeIsSavedWithItsCompanyAndGroups()
        ' OV belongs to OC and has one group, OVG; the later part of the test opens and edits this
        ' office.
        Server.Exec("INSERT INTO company (company_id, company_name) VALUES ('OC', 'Office Company')")
        Server.Exec("INSERT INTO office (office_id, company_id, office_name) VALUES ('OV', 'OC', 'Visited Office')")
        Server.Exec("INSERT INTO groupcompany (group_id, office_id, group_name) VALUES ('OVG', 'OV', 'Visited Group')")
        OnScreen(New ZALDAREL.uiMstOffice,
                 Sub(screen)
                     Ui.Press(screen, "tbMain", "tbtnNew")
                     Dim company As ComboBox = Ui.Find(Of ComboBox)(screen, "obj_Company_id")
                     ' The office count is taken before the save so that a refused save shows up
                     ' as an unchanged count.
                     Dim offices As Object = Server.Scalar("SELECT count(*) FROM office")
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_office_name"), "Head Office")
                     ' No company is chosen yet, so this save must add no office.
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Assert.Equal(offices, Server.Scalar("SELECT count(*) FROM office"))
                     company.Focus()
                     company.SelectedValue = "OC"
                     Ui.Type(Ui.Find(Of TextBox)(screen, "obj_office_name"), "Head Office")
                     ' RowAdd adds a group row under the office being entered; it is named below
                     ' and saved with the office.
                     Ui.Press(screen, "tbMain", "tbtnRowAdd")
                     Dim groups As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstGroupcompany")
                     groups.Rows(0).Cells("group_name").Value = "Group A"
                     Ui.Press(screen, "tbMain", "tbtnSave")
                     Dim office As Object = Server.Scalar("SELECT office_id FROM office WHERE office_name = 'Head Office' AND company_id = 'OC'")
                     ' The messages are joined into the failure text so a refused save explains
                     ' itself.
                     Assert.True(office IsNot Nothing, String.Join("|", Ui.Messages))
                     ' The group row must carry the new office's id, so office and group are saved
                     ' together and linked.
                     Assert.Equal(office, Server.Scalar("SELECT office_id FROM groupcompany WHERE group_name = 'Group A'"))

                     ' Another office, opened from the list and only visited, moves on with no prompt; an edit prompts, and once saved by Yes asks no more.
                     Ui.Find(Of TabControl)(screen, "ftabMain").SelectedIndex = 0
                     ' OV's own group must fill the group grid.
                     OpenById(screen, "OV")
                     Assert.Equal("Visited Group", groups.Rows(0).Cells("group_name").Value)
                     Dim name As TextBox = Ui.Find(Of TextBox)(screen, "obj_office_name")
                     ' Focus passes through the name box and the grid without any edit; Next must
                     ' then move on without a prompt.
                     name.Focus()
                     groups.Focus()
                     Ui.Messages.Clear()
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Empty(Ui.Messages)
                     ' Typing marks the record edited, so the next Next prompts; the queued Yes
                     ' saves the new name before moving.
                     Ui.Type(name, "Branch Office")
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Contains("before move to next record", Ui.Messages(0))
                     Assert.Equal("Branch Office", Server.Scalar("SELECT office_name FROM office WHERE office_id = 'OV'"))
                     ' Once saved by Yes the record counts as unedited again, so Prev asks
                     ' nothing.
                     name.Focus()
                     Ui.Messages.Clear()
                     Ui.Press(screen, "tbMain", "tbtnPrev")
                     Assert.Empty(Ui.Messages)

                     ' A group row edited alone is saved by Yes too.
                     groups.Rows(0).Cells("group_name").Value = "Branch Group"
                     ' Only a group cell changed, yet the prompt must appear and Yes must write
                     ' the group row.
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Press(screen, "tbMain", "tbtnNext")
                     Assert.Equal("Branch Group", Server.Scalar("SELECT group_name FROM groupcompany WHERE group_id = 'OVG'"))
                 End Sub)
    End Sub

    ''' <summary>
    ''' Lists the records of those ids sorted by name downwards, so that the table's last row is
    ''' shown first, and gives the names shown after each step: the first shown renamed and saved,
    ''' the last shown deleted, and Delete pressed on a new record.
    ''' </summary>
    Private Shared Function EditSorted(ByVal screen As Control, ByVal ids As String, ByVal grid As String, ByVal name As String, ByVal box As String) As List(Of String)
        ' Worked trace with S1..S3 named Sort A..C: the descending sort shows C, B, A, and row 0
        ' is Sort C, S3.
        Dim list As DataGridView = Ui.Find(Of DataGridView)(screen, grid)
        Dim tabs As TabControl = Ui.Find(Of TabControl)(screen, "ftabMain")
        Dim shown As New List(Of String)
        OpenById(screen, ids)
        tabs.SelectedIndex = 0
        ' Sorting is done on the list tab, and row 0's selection sets the record the Data tab then
        ' shows.
        list.Sort(list.Columns(name), System.ComponentModel.ListSortDirection.Descending)
        list.CurrentCell = list.Rows(0).Cells(name)
        tabs.SelectedIndex = 1
        ' The record shown, Sort C, is renamed Sort Z; a descending sort keeps it on top, giving
        ' "Sort Z|Sort B|Sort A" after Save.
        Ui.Type(Ui.Find(Of TextBox)(screen, box), "Sort Z")
        For Each button As String In {"tbtnSave", "tbtnDel", "tbtnDel"}
            ' Before the first Delete, Last moves to the bottom row shown, Sort A (S1). The checks
            ' afterwards expect S1 gone, so moves follow the sorted order, not the table's.
            If shown.Count = 1 Then Ui.Press(screen, "tbMain", "tbtnLast")
            ' Before the second Delete, New starts an unsaved record; Delete on it must leave the
            ' list as "Sort Z|Sort B".
            If shown.Count = 2 Then Ui.Press(screen, "tbMain", "tbtnNew")
            ' A Yes is queued before every press so that a confirmation it raises, such as
            ' Delete's, is answered.
            Ui.Answers.Enqueue(DialogResult.Yes)
            Ui.Press(screen, "tbMain", button)
            ' The names are joined in the grid's displayed order, so the result also records the
            ' sort order kept after each step.
            shown.Add(String.Join("|", From r As DataGridViewRow In list.Rows Select CStr(r.Cells(name).Value)))
        Next
        Return shown
    End Function

    <Fact>
    Public Sub SortedListsKeepTheRightRowsOnSaveAndDelete()
        Server.Exec("INSERT INTO company (company_id, company_name) VALUES ('S1', 'Sort A'), ('S2', 'Sort B'), ('S3', 'Sort C')")
        ' All three offices sit under company S1 and use the same names as the companies, so one
        ' expected list fits both screens.
        Server.Exec("INSERT INTO office (office_id, company_id, office_name) VALUES ('SO1', 'S1', 'Sort A'), ('SO2', 'S1', 'Sort B'), ('SO3', 'S1', 'Sort C')")
        Dim company As List(Of String) = Nothing
        Dim office As List(Of String) = Nothing
        OnScreen(New ZALDAREL.uiMstCompany, Sub(screen) company = EditSorted(screen, "S1;S2;S3", "DgvMstcompany", "company_name", "obj_Company_name"))
        OnScreen(New ZALDAREL.uiMstOffice, Sub(screen) office = EditSorted(screen, "SO1;SO2;SO3", "DgvMstOffice", "office_name", "obj_office_name"))
        For Each shown As List(Of String) In {company, office}
            ' Both screens must show the same three lists that the EditSorted trace gives.
            Assert.Equal({"Sort Z|Sort B|Sort A", "Sort Z|Sort B", "Sort Z|Sort B"}, shown)
        Next
        ' Only S1 and SO1, the rows shown last, may be gone; group_concat over the ordered ids
        ' gives "S2|S3".
        Assert.Equal("S2|S3", Server.Scalar("SELECT group_concat(company_id, '|') FROM (SELECT company_id FROM company WHERE company_id LIKE 'S_' ORDER BY 1)"))
        Assert.Equal("SO2|SO3", Server.Scalar("SELECT group_concat(office_id, '|') FROM (SELECT office_id FROM office WHERE office_id LIKE 'SO_' ORDER BY 1)"))
    End Sub

    <Fact>
    Public Sub CompanyGroupDialogSavesGroupCompaniesAndDivisions()
        Server.Exec("INSERT INTO company (company_id, company_name) VALUES ('DC', 'Dialog Company')")
        Server.Exec("INSERT INTO office (office_id, company_id, office_name) VALUES ('DO', 'DC', 'Dialog Office')")
        Server.Exec("INSERT INTO groupcompany (group_id, office_id, group_name) VALUES ('DG', 'DO', 'Dialog Group')")
        OnScreen(New ZALDAREL.uiMstOffice,
                 Sub(screen)
                     OpenById(screen, "DO")
                     Dim groups As DataGridView = Ui.Find(Of DataGridView)(screen, "DgvMstGroupcompany")
                     Assert.Equal("DG", groups.Rows(0).Cells("group_id").Value)
                     ' The handler is registered before the click that opens the dialog; it drives
                     ' the dialog while the dialog is open.
                     Ui.WhenOpen(Function(f) TypeOf f Is ZALDAREL.dlgcompany,
                                 Sub(dlg)
                                     Ui.Press(dlg, "ToolStrip1", "tbtnRowAdd")
                                     Dim detail As DataGridView = Ui.Find(Of DataGridView)(dlg, "DgvMstcompanydetil")
                                     detail.Rows(0).Cells("groupcompany_name").Value = "Group Company A"
                                     ' The group company must be saved under DG, the group row
                                     ' whose button opened the dialog.
                                     Ui.Press(dlg, "ToolStrip1", "tbtnSave")
                                     Assert.Equal("DG", Server.Scalar("SELECT group_id FROM groupcompanydetil WHERE groupcompany_name = 'Group Company A'"))
                                     ' Selecting the group company first makes cmd_add add the
                                     ' division under it.
                                     Ui.Click(detail, 0)
                                     Ui.Find(Of Button)(dlg, "cmd_add").PerformClick()
                                     Dim divisions As DataGridView = Ui.Find(Of DataGridView)(dlg, "DgvMstDivision")
                                     divisions.Rows(0).Cells("division_name").Value = "Division A"
                                     Ui.Press(dlg, "ToolStrip1", "tbtnSave")
                                     ' Saved rows are not sent again.
                                     Ui.Press(dlg, "ToolStrip1", "tbtnSave")
                                     Assert.Equal(1L, Server.Scalar("SELECT count(*) FROM division WHERE division_name = 'Division A'"))
                                     Ui.Find(Of Button)(dlg, "btncancel").PerformClick()
                                 End Sub)
                     ' The btnUnit cell of row 0, group DG, opens the dialog handled above.
                     Ui.Click(groups, 0, groups.Columns("btnUnit").Index)
                     Ui.Press(screen, "tbMain", "tbtnRowAdd")
                     ' The new row has no saved group id, so its button must give this message.
                     Ui.Click(groups, 1, groups.Columns("btnUnit").Index)
                     Assert.Equal("Group ID Masih Kosong", Ui.Messages.Last)
                     Dim groupcompany As Object = Server.Scalar("SELECT groupcompany_id FROM groupcompanydetil WHERE groupcompany_name = 'Group Company A'")
                     ' The division must carry all four links, for example "DO|DG|<group company
                     ' id>|DC".
                     Assert.Equal("DO|DG|" & CStr(groupcompany) & "|DC",
                                  Server.Scalar("SELECT office_id || '|' || group_id || '|' || groupcompany_id || '|' || company_id FROM division WHERE division_name = 'Division A'"))
                 End Sub)
    End Sub
End Class
