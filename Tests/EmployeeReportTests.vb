''' <summary>
''' The employee report (HRDPEGAWAIRPTWS), opened from the start program's menu entry against the stand-in
''' server.
''' </summary>
Public Class EmployeeReportTests
    Implements IClassFixture(Of StandInHost)
    Private ReadOnly Server As StandInHost

    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
        ' K1 and K2 sit in separate branches (O1/G1/GC1/D1/DP1/U1 and O2/G2/GC2/D3/DP3/U3), so
        ' choosing any level keeps at most one of them.
        server.SeedStructure()
        server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, employee_address1, employee_address2, employee_entrydate, " &
                    "office_id, group_id, groupcompany_id, division_id, department_id, unit_id) VALUES " &
                    "('K1', 'Kartika', 'NIK-K1', 'Jalan Satu', 'Gang Dua', '2015-03-01', 'O1', 'G1', 'GC1', 'D1', 'DP1', 'U1'), " &
                    "('K2', 'Krisna', 'NIK-K2', 'Jalan Tiga', 'Gang Empat', '2018-07-01', 'O2', 'G2', 'GC2', 'D3', 'DP3', 'U3')")
    End Sub

    ''' <summary>
    ''' Previews the report with the given levels chosen and the given category filter, and gives
    ''' "name:address 1:address 2" of each row, in order.
    ''' </summary>
    Private Function Preview(ByVal levels As String(), Optional ByVal category As String = "", Optional ByVal text As String = "", Optional ByVal host As StandInHost = Nothing) As String()
        Dim rows As String() = Nothing
        Ui.Run(Sub()
                   Dim screen As New HRDPEGAWAIRPTWS.uiRptEmployeeComplete
                   ' When no host is given, the class's own server is used.
                   If host Is Nothing Then host = Server
                   host.Main().OpenScreen(screen, "wsPegawai.asmx", "Employee Report")
                   Dim names As String() = {"obj_office", "obj_group", "obj_groupcompany", "obj_Division", "obj_department", "obj_unit"}
                   For i As Integer = 0 To levels.Length - 1
                       Ui.Find(Of ComboBox)(screen, names(i)).SelectedValue = levels(i)
                   Next
                   If category <> "" Then
                       Ui.Find(Of CheckBox)(screen, "chk_category").Checked = True
                       Ui.Find(Of ComboBox)(screen, "obj_category").SelectedItem = category
                       Ui.Find(Of TextBox)(screen, "txt_category").Text = text
                   End If
                   Ui.Press(screen, "tbMain", "tbtnPrintPreview")
                   rows = (From r In CType(screen.objReportViewer.LocalReport.DataSources(0).Value, ArrayList).Cast(Of Object)()
                           Order By r.employee_name Select String.Format("{0}:{1}:{2}", r.employee_name, r.address1, r.address2)).ToArray()
               End Sub)
        Return rows
    End Function

    <Fact>
    Public Sub ListsTheEmployeesOfTheChosenLevels()
        ' With no level chosen, both employees are listed. Choosing O2 and G2 keeps only K2, and
        ' choosing all six of K1's levels keeps only K1.
        Assert.Equal({"Kartika:Jalan Satu:Gang Dua", "Krisna:Jalan Tiga:Gang Empat"}, Preview({}))
        Assert.Equal({"Krisna:Jalan Tiga:Gang Empat"}, Preview({"O2", "G2"}))
        Assert.Equal({"Kartika:Jalan Satu:Gang Dua"}, Preview({"O1", "G1", "GC1", "D1", "DP1", "U1"}))
    End Sub

    <Fact>
    Public Sub CategoryFiltersNarrowTheList()
        ' The text matches regardless of case ("nik-k1" finds NIK-K1). The Nama filter also
        ' matches the middle of a name ("isn" finds only K2).
        Assert.Equal({"Kartika:Jalan Satu:Gang Dua"}, Preview({}, "NIK", "nik-k1"))
        Assert.Equal({"Krisna:Jalan Tiga:Gang Empat"}, Preview({}, "Nama", "isn"))
    End Sub

    <Fact>
    Public Sub AnErrorOfTheServiceIsShownWithAnEmptyReport()
        ' A separate host whose employee table has been dropped makes the service fail. The report
        ' is still shown, with no rows. Using disposes that host, and the message is checked after
        ' it is gone.
        Using broken As New StandInHost
            broken.Exec("DROP TABLE employee")
            Assert.Empty(Preview({}, host:=broken))
        End Using
        Assert.Equal({"Cannot Retrieve Data"}, Ui.Messages)
    End Sub
End Class
