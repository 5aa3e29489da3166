' Stand-in for the web server's request loop (IIS in the original): lives in the ASP.NET application
' domain that ApplicationHost makes for the site, takes requests from an HttpListener on 127.0.0.1 and
' hands them to ASP.NET; /TransientStorage/<file> is answered from the photo folder, which the services
' find in the domain's data (the employee photo upload writes to it).

''' <summary>
''' Made by ApplicationHost.CreateApplicationHost; Start runs in the site's application domain.
''' </summary>
Public Class AspHost
    Inherits MarshalByRefObject

    Private mListener As HttpListener
    Private mPhotoFolder As String

    ''' <summary>Starts taking requests; returns once the listener is open.</summary>
    Public Sub Start(ByVal port As Integer, ByVal storePath As String, ByVal photoFolder As String)
        AppDomain.CurrentDomain.SetData(Store.StorePathKey, storePath)
        AppDomain.CurrentDomain.SetData(wsHRMS02.PhotoFolderKey, photoFolder)
        mPhotoFolder = photoFolder
        mListener = New HttpListener
        mListener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        mListener.Prefixes.Add("http://localhost:" & port & "/")
        mListener.Start()
        Dim listenThread As New Thread(AddressOf Listen)
        listenThread.IsBackground = True
        listenThread.Start()
    End Sub

    ' The host object lives as long as the program.
    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    Private Sub Listen()
        Do
            Dim context As HttpListenerContext = mListener.GetContext()
            ThreadPool.QueueUserWorkItem(AddressOf Serve, context)
        Loop
    End Sub

    Private Sub Serve(ByVal state As Object)
        Dim context As HttpListenerContext = CType(state, HttpListenerContext)
        Try
            If context.Request.Url.AbsolutePath.StartsWith("/TransientStorage/", StringComparison.OrdinalIgnoreCase) Then
                ServePhoto(context)
            Else
                HttpRuntime.ProcessRequest(New ListenerWorkerRequest(context))
            End If
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try
                context.Response.StatusCode = 500
                context.Response.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>GET /TransientStorage/&lt;file&gt;: the file of that name in the photo folder, or 404.</summary>
    Private Sub ServePhoto(ByVal context As HttpListenerContext)
        Dim name As String = Path.GetFileName(Uri.UnescapeDataString(context.Request.Url.AbsolutePath))
        Dim file As String = Path.Combine(mPhotoFolder, name)
        If name = "" OrElse Not IO.File.Exists(file) Then
            context.Response.StatusCode = 404
        Else
            Select Case Path.GetExtension(name).ToLowerInvariant()
                Case ".jpg", ".jpeg"
                    context.Response.ContentType = "image/jpeg"
                Case ".gif"
                    context.Response.ContentType = "image/gif"
                Case ".bmp"
                    context.Response.ContentType = "image/bmp"
                Case ".png"
                    context.Response.ContentType = "image/png"
                Case Else
                    context.Response.ContentType = "application/octet-stream"
            End Select
            Dim data() As Byte = IO.File.ReadAllBytes(file)
            context.Response.ContentLength64 = data.Length
            context.Response.OutputStream.Write(data, 0, data.Length)
        End If
        context.Response.Close()
    End Sub
End Class
