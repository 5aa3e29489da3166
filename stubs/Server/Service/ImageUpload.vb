' Stand-in for the image upload page of the photo server (imagesupload.php in the original): the
' employee screen posts a picked photo here after a save.

''' <summary>
''' POST /Image/imagesupload.php?id=&lt;employee id&gt; with the photo as the form part "file": stored in
''' the photo folder as the employee id with the file's extension, the name the screen keeps in
''' employee_photo and loads from /TransientStorage/.
''' </summary>
Public Class ImageUpload
    Implements System.Web.IHttpHandler

    Public ReadOnly Property IsReusable() As Boolean Implements System.Web.IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As System.Web.HttpContext) Implements System.Web.IHttpHandler.ProcessRequest
        Dim file As System.Web.HttpPostedFile = context.Request.Files("file")
        Dim name As String = Path.GetFileName(Trim(context.Request.QueryString("id")) & Path.GetExtension(file.FileName))
        file.SaveAs(Path.Combine(CStr(AppDomain.CurrentDomain.GetData(wsHRMS02.PhotoFolderKey)), name))
        context.Response.Write(name)
    End Sub
End Class
