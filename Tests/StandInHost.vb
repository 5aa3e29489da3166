''' <summary>
''' The stand-in server of stubs/Server, started on a free loopback port with a fresh store, and
''' a main window of the program whose settings point at it.
''' </summary>
Public Class StandInHost
    Implements IDisposable
    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly Port As Integer
    Public ReadOnly StorePath As String = Path.Combine(Path.GetTempPath(), "hrms-" & Guid.NewGuid.ToString("N") & ".db")
    Private ReadOnly Server As Process

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim start As New ProcessStartInfo("mono", String.Format("stubs/Server/site/bin/StandInServer.exe --port {0} --store ""{1}""", Port, StorePath))
        start.WorkingDirectory = Root
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        Server = Process.Start(start)
        Dim line As String = Server.StandardOutput.ReadLine()
        Do Until line Is Nothing OrElse line.StartsWith("listening on")
            line = Server.StandardOutput.ReadLine()
        Loop
        If line Is Nothing Then Throw New InvalidOperationException("the stand-in server did not start")
    End Sub

    Private Shared Function FindRoot() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, "HRMS.sln"))
            dir = dir.Parent
        Loop
        Return dir.FullName
    End Function

    ''' <summary>
    ''' Changes the store: values are bound to the ? of the statement in order.
    ''' </summary>
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    ''' <summary>
    ''' An organisation for the screens to pick from: companies down to units, grades and
    ''' positions, statuses.
    ''' </summary>
    Public Sub SeedStructure()
        Exec("INSERT OR IGNORE INTO company (company_id, company_name) VALUES ('C1', 'Alpha'), ('C2', 'Beta')")
        ' Ids as another letter case and with trailing blanks: the criteria must still find them.
        Exec("INSERT OR IGNORE INTO office (office_id, company_id, office_name) VALUES ('O1', 'c1 ', 'Office One'), ('O2', 'C2', 'Office Two')")
        Exec("INSERT OR IGNORE INTO groupcompany (group_id, office_id, group_name) VALUES ('G1', 'O1', 'Group One'), ('G2', 'O2', 'Group Two')")
        Exec("INSERT OR IGNORE INTO groupcompanydetil (groupcompany_id, group_id, groupcompany_name) VALUES ('GC1', 'g1 ', 'Company One'), ('GC2', 'G2', 'Company Two')")
        Exec("INSERT OR IGNORE INTO division (division_id, office_id, group_id, groupcompany_id, division_name, isdisabled) VALUES " &
                    "('D1', 'O1', 'G1', 'GC1', 'Division One', 0), ('D2', 'O1', 'G1', 'GC1', 'Division Off', 1), ('D3', 'O2', 'G2', 'GC2', 'Division Three', 0)")
        Exec("INSERT OR IGNORE INTO department (department_id, division_id, department_name, isdisabled) VALUES ('DP1', 'D1', 'Department One', 0), ('DP3', 'D3', 'Department Three', 0)")
        Exec("INSERT OR IGNORE INTO unit (unit_id, department_id, unit_name, isdisabled) VALUES ('U1', 'DP1', 'Unit One', 0), ('U3', 'DP3', 'Unit Three', 0)")
        Exec("INSERT OR IGNORE INTO grade (grade_id, grade_name) VALUES ('GR1', 'Grade One'), ('GR2', 'Grade Two')")
        Exec("INSERT OR IGNORE INTO position (position_id, grade_id, position_name) VALUES ('P1', 'GR1', 'Position One'), ('P2', 'GR2', 'Position Two')")
        Exec("INSERT OR IGNORE INTO employeetype (employeetype_id, employeetype_name) VALUES ('T1', 'Contract'), ('T2', 'Permanent')")
        Exec("INSERT OR IGNORE INTO employeetypedetail (employeetypedetail_id, employeetype_id, employeetypedetail_name) VALUES ('TD1', 'T1', 'Year one'), ('TD2', 'T2', 'Staff')")
    End Sub

    ''' <summary>
    ''' Reads one value from the store; values are bound to the ? of the statement in order.
    ''' </summary>
    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn As SqliteConnection = StandIn.Store.Open(StorePath)
            Using cmd As New SqliteCommand(sql, conn)
                For Each value As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = value})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The program's main window with the program's own settings (Start/App.config).
    ''' </summary>
    Public Shared Function MainWindow() As HRMS.frmMain
        Dim frm As New HRMS.frmMain
        Dim settings As System.Configuration.KeyValueConfigurationCollection = System.Configuration.ConfigurationManager.OpenExeConfiguration(Path.Combine(Root, "Start", "bin", "HRMS.exe")).AppSettings.Settings
        For Each key As String In settings.AllKeys
            frm.Settings(key) = settings(key).Value
        Next
        Return frm
    End Function

    ''' <summary>
    ''' The program's main window with the program's settings, pointed at this server and store.
    ''' </summary>
    Public Function Main() As HRMS.frmMain
        Dim frm As HRMS.frmMain = MainWindow()
        frm.Settings("ServiceBaseUrl") = "http://127.0.0.1:" & Port & "/webservice/"
        frm.Settings("SptServer") = "http://127.0.0.1:" & Port
        frm.Settings("DSN") = "Data Source=" & StorePath
        frm.Show()
        Return frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit()
        File.Delete(StorePath)
    End Sub
End Class
