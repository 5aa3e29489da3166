''' <summary>
''' The payslip report (HRDEMAILRPTWS), opened as the start program's menu entry opens it against the
''' stand-in server: the view of a month, a PDF per employee and a mail per employee.
''' </summary>
Public Class PayslipTests
    Implements IClassFixture(Of StandInHost), IDisposable
    Private ReadOnly Server As StandInHost
    ' The screen writes and mails "D:\temp\" + NIK without dots + ".pdf": on this system a file of
    ' that name in the working folder.
    Private Const Prefix As String = "D:\temp\"
    Private Const Licence As String = "The trial licence (""TryIt"") has expired"

    Public Sub New(ByVal server As StandInHost)
        Me.Server = server
        server.SeedStructure()
        ' Sari opens her PDF with her entry and birth dates; Tono has neither.
        server.Exec("INSERT OR IGNORE INTO employee (employee_id, employee_name, employee_personalid, employee_mail, office_id, division_id, employee_entrydate, employee_dateofbirth) " &
                    "VALUES (?, ?, ?, ?, 'O1', 'D1', '2015-03-01', '1990-06-05'), (?, ?, ?, ?, 'O2', 'D3', NULL, NULL)",
                    "SE1", "Sari", "10.001", "sari@company.example", "SE2", "Tono", "10.002", "tono@company.example")
        ' Tono's one line comes last and starts a group of its own.
        server.Exec("INSERT OR IGNORE INTO payroll (payroll_id, employee_id, payroll_month, payroll_year) VALUES (?, ?, ?, ?), (?, ?, ?, ?), (?, ?, ?, ?)",
                    "SP1", "SE1", 5, 2024, "SP2", "SE2", 5, 2024, "SP3", "SE1", 6, 2024)
        server.Exec("INSERT OR IGNORE INTO payrollhistory (payroll_id, component_id, payrollhistory_amount) VALUES (?, ?, ?), (?, ?, ?), (?, ?, ?), (?, ?, ?)",
                    "SP1", "upah", 5000000, "SP1", "Uang_Transport", 200000, "SP2", "upah", 4000000, "SP3", "upah", 7000000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name As String In Pdfs()
            IO.File.Delete(Prefix & name)
        Next
    End Sub

    ''' <summary>
    ''' Opens the report as the start program does, picks May 2024 and types the NIK, then runs
    ''' the work on the screen.
    ''' </summary>
    Private Sub Open(ByVal nik As String, ByVal work As Action(Of HRDEMAILRPTWS.uiRptSlipGajiJt), Optional ByVal host As StandInHost = Nothing)
        Ui.Run(Sub()
                   Dim screen As New HRDEMAILRPTWS.uiRptSlipGajiJt
                   If host Is Nothing Then host = Server
                   host.Main().OpenScreen(screen, "wsSlipGaji02.asmx", "Payslip")
                   Ui.Find(Of ComboBox)(screen, "obj_Month").SelectedValue = "5"
                   Ui.Find(Of ComboBox)(screen, "obj_Year").SelectedItem = 2024
                   Ui.Type(Ui.Find(Of TextBox)(screen, "txt_NIK"), nik)
                   work(screen)
               End Sub)
    End Sub

    ''' <summary>
    ''' Previews the report and gives "name:component:amount" of each row, in order.
    ''' </summary>
    Private Function View(ByVal screen As HRDEMAILRPTWS.uiRptSlipGajiJt) As String()
        Ui.Press(screen, "tbMain", "tbtnPrintPreview")
        Return (From r As HRDEMAILRPTWS.Datasource.clsSlipGajiJt In CType(screen.objReportViewer.LocalReport.DataSources(0).Value, ArrayList)
                Select String.Format("{0}:{1}:{2:0}", r.employee_name, r.component_name, r.component_amount)).ToArray()
    End Function

    ''' <summary>
    ''' Clicks Send Mail and gives the number of mails refused for the trial licence, which the
    ''' screen writes to the console once a mail has its recipient and attachment.
    ''' </summary>
    Private Function Mail(ByVal screen As HRDEMAILRPTWS.uiRptSlipGajiJt) As Integer
        Dim console As New StringWriter
        Dim out As TextWriter = System.Console.Out
        System.Console.SetOut(console)
        Try
            Ui.Find(Of Button)(screen, "obj_mail").PerformClick()
        Finally
            System.Console.SetOut(out)
        End Try
        Return console.ToString().Split({Licence}, StringSplitOptions.None).Length - 1
    End Function

    ''' <summary>
    ''' The names of the PDFs in the folder, in order.
    ''' </summary>
    Private Shared Function Pdfs() As String()
        Return (From f In Directory.GetFiles(".") Let name = Path.GetFileName(f) Where name.StartsWith(Prefix) Order By name Select name.Substring(Prefix.Length)).ToArray()
    End Function

    ''' <summary>
    ''' The text of a PDF of the folder, as pdftotext (poppler-utils) reads it with that password;
    ''' nothing when the password does not open it.
    ''' </summary>
    Private Shared Function Text(ByVal name As String, ByVal password As String) As String
        Dim start As New ProcessStartInfo("pdftotext", "-upw """ & password & """ """ & Path.GetFullPath(Prefix & name) & """ -")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.RedirectStandardError = True
        Using p As Process = Process.Start(start)
            Dim result As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return result
        End Using
    End Function

    <Fact>
    Public Sub ViewListsEachEmployeesComponentsOfTheMonthAndNarrowsByTheLevelsSet()
        Dim rows As String() = Nothing
        Dim narrowed As New List(Of String())
        Open("", Sub(screen)
                     rows = View(screen)
                     Ui.Find(Of ComboBox)(screen, "obj_office_id").SelectedValue = "O2"
                     narrowed.Add(View(screen))
                     ' Office and division with no group: no shape of its own, the levels set count.
                     Ui.Find(Of ComboBox)(screen, "obj_office_id").SelectedValue = "O1"
                     Ui.Find(Of ComboBox)(screen, "obj_division_id").SelectedValue = "D1"
                     narrowed.Add(View(screen))
                 End Sub)
        Assert.Equal({"Sari:Upah:5000000", "Sari:Uang Transport:200000", "Tono:Upah:4000000"}, rows)
        Assert.Equal({"Tono:Upah:4000000"}, narrowed(0))
        Assert.Equal({"Sari:Upah:5000000", "Sari:Uang Transport:200000"}, narrowed(1))
    End Sub

    <Fact>
    Public Sub CreatePdfWritesOneStampedPdfPerEmployeeTheLastIncluded()
        Open("", Sub(screen) Ui.Find(Of Button)(screen, "obj_pdf").PerformClick())
        Assert.Equal({"PDF Success Create"}, Ui.Messages)
        Assert.Equal({"10001.pdf", "10002.pdf"}, Pdfs())
        ' Each PDF opens only with the employee's entry and birth dates, eight zeros for one missing.
        Assert.Equal("", Text("10001.pdf", ""))
        Dim sari As String = Text("10001.pdf", "01032015/05061990")
        Dim tono As String = Text("10002.pdf", "0000000000000000")
        Assert.Contains("Confidential", sari)
        Assert.Contains("Confidential", tono)
        Assert.Contains("Sari", sari)
        Assert.DoesNotContain("Tono", sari)
        Assert.Contains("Tono", tono)
        Assert.DoesNotContain("Sari", tono)
    End Sub

    <Fact>
    Public Sub CreatePdfShowsAFailureInsteadOfSuccess()
        ' Tono's PDF cannot be written where a folder of its name stands.
        Directory.CreateDirectory(Prefix & "10002.pdf")
        Try
            Open("", Sub(screen) Ui.Find(Of Button)(screen, "obj_pdf").PerformClick())
        Finally
            Directory.Delete(Prefix & "10002.pdf")
        End Try
        Assert.Single(Ui.Messages)
        Assert.NotEqual("PDF Success Create", Ui.Messages(0))
        Using broken As New StandInHost
            broken.Exec("DROP TABLE payrollhistory")
            Open("", Sub(screen) Ui.Find(Of Button)(screen, "obj_pdf").PerformClick(), broken)
        End Using
        Assert.Equal({"Cannot Retrieve Data"}, Ui.Messages)
        Assert.Equal({"10001.pdf"}, Pdfs())
    End Sub

    <Fact>
    Public Sub SendMailAttachesEachPdfStopsAtTheTrialLicenceAndRemovesThePdfs()
        Dim refused As Integer
        Open("", Sub(screen)
                     Ui.Find(Of Button)(screen, "obj_pdf").PerformClick()
                     Assert.Equal(2, Pdfs().Length)
                     refused = Mail(screen)
                 End Sub)
        Assert.Equal({"PDF Success Create", "Send Email Success"}, Ui.Messages)
        Assert.Equal(2, refused)
        Assert.Empty(Pdfs())
    End Sub

    <Fact>
    Public Sub NikFilterNarrowsViewPdfAndMail()
        Dim rows As String() = Nothing
        Dim pdf As String() = Nothing
        Dim refused As Integer
        Open("10.002", Sub(screen)
                           rows = View(screen)
                           Ui.Find(Of Button)(screen, "obj_pdf").PerformClick()
                           pdf = Pdfs()
                           refused = Mail(screen)
                       End Sub)
        Assert.Equal({"Tono:Upah:4000000"}, rows)
        Assert.Equal({"10002.pdf"}, pdf)
        Assert.Equal(1, refused)
        Assert.Empty(Pdfs())
    End Sub
End Class
