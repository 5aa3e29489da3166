' Stand-in for the web server's side of an ASP.NET request (IIS's worker request in the original): it
' gives ASP.NET the request of an HttpListenerContext and writes ASP.NET's response to it.

''' <summary>
''' One request of the site's application (virtual path "/"), read from and answered through
''' an HttpListenerContext.
''' </summary>
Public Class ListenerWorkerRequest
    Inherits SimpleWorkerRequest

    Private ReadOnly mContext As HttpListenerContext

    Public Sub New(ByVal context As HttpListenerContext)
        MyBase.New(String.Empty, String.Empty, Nothing)
        mContext = context
    End Sub

#Region "Request"
    Public Overrides Function GetUriPath() As String
        Return mContext.Request.Url.LocalPath
    End Function

    Public Overrides Function GetQueryString() As String
        Return mContext.Request.Url.Query.TrimStart("?"c)
    End Function

    Public Overrides Function GetRawUrl() As String
        Return mContext.Request.RawUrl
    End Function

    Public Overrides Function GetHttpVerbName() As String
        Return mContext.Request.HttpMethod
    End Function

    Public Overrides Function GetHttpVersion() As String
        Return "HTTP/" & mContext.Request.ProtocolVersion.ToString()
    End Function

    Public Overrides Function GetProtocol() As String
        Return "http"
    End Function

    Public Overrides Function GetServerName() As String
        Return mContext.Request.Url.Host
    End Function

    Public Overrides Function GetRemoteAddress() As String
        Return mContext.Request.RemoteEndPoint.Address.ToString()
    End Function

    Public Overrides Function GetRemotePort() As Integer
        Return mContext.Request.RemoteEndPoint.Port
    End Function

    Public Overrides Function GetLocalAddress() As String
        Return mContext.Request.LocalEndPoint.Address.ToString()
    End Function

    Public Overrides Function GetLocalPort() As Integer
        Return mContext.Request.LocalEndPoint.Port
    End Function

    Public Overrides Function GetAppPath() As String
        Return HttpRuntime.AppDomainAppVirtualPath
    End Function

    Public Overrides Function GetAppPathTranslated() As String
        Return HttpRuntime.AppDomainAppPath
    End Function

    Public Overrides Function GetFilePath() As String
        Return GetUriPath()
    End Function

    Public Overrides Function GetFilePathTranslated() As String
        Return MapPath(GetUriPath())
    End Function

    ''' <summary>
    ''' Path info is never split off here: the whole URI path is the file path, so a URL such as
    ''' /page.aspx/more maps to a file named by that whole path, whereas IIS gives the part after
    ''' the file's name as path info.
    ''' </summary>
    Public Overrides Function GetPathInfo() As String
        Return String.Empty
    End Function

    Public Overrides Function MapPath(ByVal virtualPath As String) As String
        Dim relative As String = virtualPath.TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar)
        Return Path.Combine(HttpRuntime.AppDomainAppPath, relative)
    End Function

    Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
        Return mContext.Request.Headers(GetKnownRequestHeaderName(index))
    End Function

    Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
        Return mContext.Request.Headers(name)
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Dim headers As New List(Of String())
        For Each name As String In mContext.Request.Headers.AllKeys
            If GetKnownRequestHeaderIndex(name) < 0 Then
                headers.Add(New String() {name, mContext.Request.Headers(name)})
            End If
        Next
        Return headers.ToArray()
    End Function

    ''' <summary>
    ''' Nothing is preloaded here, so ASP.NET reads the whole body through ReadEntityBody.
    ''' </summary>
    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return Nothing
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return False
    End Function

    Public Overrides Function GetTotalEntityBodyLength() As Integer
        Return CInt(Math.Max(mContext.Request.ContentLength64, 0))
    End Function

    Public Overrides Function ReadEntityBody(ByVal buffer() As Byte, ByVal size As Integer) As Integer
        Return mContext.Request.InputStream.Read(buffer, 0, size)
    End Function

    Public Overrides Function ReadEntityBody(ByVal buffer() As Byte, ByVal offset As Integer, ByVal size As Integer) As Integer
        Return mContext.Request.InputStream.Read(buffer, offset, size)
    End Function
#End Region

#Region "Response"
    Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
        mContext.Response.StatusCode = statusCode
        mContext.Response.StatusDescription = statusDescription
    End Sub

    Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
        SetHeader(GetKnownResponseHeaderName(index), value)
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(ByVal name As String, ByVal value As String)
        SetHeader(name, value)
    End Sub

    ' HttpListenerResponse sets some headers through properties only.
    Private Sub SetHeader(ByVal name As String, ByVal value As String)
        Select Case name.ToLowerInvariant()
            Case "content-length"
                mContext.Response.ContentLength64 = Long.Parse(value)
            Case "content-type"
                mContext.Response.ContentType = value
            Case "transfer-encoding"
                mContext.Response.SendChunked = value.IndexOf("chunked", StringComparison.OrdinalIgnoreCase) >= 0
            Case "connection"
                mContext.Response.KeepAlive = value.IndexOf("close", StringComparison.OrdinalIgnoreCase) < 0
            ' A Keep-Alive header from ASP.NET is dropped here; only the Connection header sets
            ' KeepAlive.
            Case "keep-alive"
            Case Else
                mContext.Response.AppendHeader(name, value)
        End Select
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
        mContext.Response.OutputStream.Write(data, 0, length)
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data As IntPtr, ByVal length As Integer)
        Dim buffer(length - 1) As Byte
        Marshal.Copy(data, buffer, 0, length)
        SendResponseFromMemory(buffer, length)
    End Sub

    Public Overrides Sub SendResponseFromFile(ByVal filename As String, ByVal offset As Long, ByVal length As Long)
        Using stream As New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.Read)
            SendStream(stream, offset, length)
        End Using
    End Sub

    Public Overrides Sub SendResponseFromFile(ByVal handle As IntPtr, ByVal offset As Long, ByVal length As Long)
        Using stream As New FileStream(New Microsoft.Win32.SafeHandles.SafeFileHandle(handle, False), FileAccess.Read)
            SendStream(stream, offset, length)
        End Using
    End Sub

    Private Sub SendStream(ByVal stream As Stream, ByVal offset As Long, ByVal length As Long)
        If length < 0 Then length = stream.Length - offset
        stream.Seek(offset, SeekOrigin.Begin)
        Dim buffer(65535) As Byte
        While length > 0
            Dim count As Integer = stream.Read(buffer, 0, CInt(Math.Min(buffer.Length, length)))
            If count <= 0 Then Exit While
            mContext.Response.OutputStream.Write(buffer, 0, count)
            length -= count
        End While
    End Sub

    ''' <summary>
    ''' finalFlush is ignored here, and the response is closed only in EndOfRequest.
    ''' </summary>
    Public Overrides Sub FlushResponse(ByVal finalFlush As Boolean)
        mContext.Response.OutputStream.Flush()
    End Sub

    Public Overrides Sub EndOfRequest()
        mContext.Response.Close()
    End Sub
#End Region
End Class
