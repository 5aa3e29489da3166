' Stand-in for the web server that hosted the HRMS web services (IIS in the original). It serves the
' ASMX site stubs/Server/site/ on 127.0.0.1 through HttpListener and System.Web.Hosting.ApplicationHost.

''' <summary>
''' Reads the settings (App.config appSettings port, store, photo; the command line's --port N and
''' --store PATH override the first two), makes the store on first start, starts the site and
''' prints "listening on http://127.0.0.1:PORT/" once requests are taken.
''' </summary>
Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim port As Integer = CInt(Setting("port", "61987"))
        Dim storePath As String = Setting("store", "stubs/data/hrms.db")
        Dim photoFolder As String = Setting("photo", "stubs/data/photo")
        Dim i As Integer = 0
        While i < args.Length - 1
            Select Case args(i)
                Case "--port"
                    port = CInt(args(i + 1))
                Case "--store"
                    storePath = args(i + 1)
            End Select
            i += 2
        End While
        storePath = Path.GetFullPath(storePath)
        photoFolder = Path.GetFullPath(photoFolder)

        ' This program and the services are in <site>\bin; schema.sql is beside them.
        Dim binFolder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim siteFolder As String = Path.GetFullPath(Path.Combine(binFolder, ".."))
        Store.CreateIfMissing(storePath, Path.Combine(binFolder, "schema.sql"))
        Directory.CreateDirectory(photoFolder)

        Dim host As AspHost = CType(ApplicationHost.CreateApplicationHost(GetType(AspHost), "/", siteFolder), AspHost)
        host.Start(port, storePath, photoFolder)
        Console.WriteLine("listening on http://127.0.0.1:" & port & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Private Function Setting(ByVal key As String, ByVal defaultValue As String) As String
        Dim value As String = ConfigurationManager.AppSettings(key)
        If String.IsNullOrEmpty(value) Then Return defaultValue
        Return value
    End Function
End Module
