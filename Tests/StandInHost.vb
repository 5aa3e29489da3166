Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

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
    ''' Puts a row into the store: values are bound to the ? of the statement in order.
    ''' </summary>
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As SqliteConnection = StandIn.Store.Open(StorePath)
            Using cmd As New SqliteCommand(sql, conn)
                For Each value As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = value})
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads one value from the store; values are bound to the ? of the query in order.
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
    ''' The program's main window with the program's settings, pointed at this server and store.
    ''' </summary>
    Public Function Main() As HRMS.frmMain
        Dim frm As New HRMS.frmMain
        Dim settings As System.Configuration.KeyValueConfigurationCollection = System.Configuration.ConfigurationManager.OpenExeConfiguration(Path.Combine(Root, "Start", "bin", "HRMS.exe")).AppSettings.Settings
        For Each key As String In settings.AllKeys
            frm.Settings(key) = settings(key).Value
        Next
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
