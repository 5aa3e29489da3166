' Stand-in for the EASendMail SMTP component's mail message (EASendMail.SmtpMail), which is not
' served. The message is put together for real: its sender, recipients, subject, text and the
' attached files, whose content is read when they are added.

''' <summary>
''' One mail message. The licence code given to the constructor is checked when the message is
''' sent (SmtpClient.SendMail).
''' </summary>
Public Class SmtpMail
    Private ReadOnly mLicenseCode As String
    Private mFrom As String
    Private ReadOnly mTo As New List(Of String)
    Private mSubject As String
    Private mTextBody As String
    Private ReadOnly mAttachments As New List(Of KeyValuePair(Of String, Byte()))

    Public Sub New(ByVal licenseCode As String)
        mLicenseCode = licenseCode
    End Sub

    Friend ReadOnly Property LicenseCode() As String
        Get
            Return mLicenseCode
        End Get
    End Property

    Public Property From() As String
        Get
            Return mFrom
        End Get
        Set(ByVal value As String)
            mFrom = value
        End Set
    End Property

    Public ReadOnly Property [To]() As List(Of String)
        Get
            Return mTo
        End Get
    End Property

    Public Property Subject() As String
        Get
            Return mSubject
        End Get
        Set(ByVal value As String)
            mSubject = value
        End Set
    End Property

    Public Property TextBody() As String
        Get
            Return mTextBody
        End Get
        Set(ByVal value As String)
            mTextBody = value
        End Set
    End Property

    ''' <summary>
    ''' Attaches the file under its own name. Its content is read now, so a missing or unreadable
    ''' file throws here.
    ''' </summary>
    Public Sub AddAttachment(ByVal fileName As String)
        Dim content() As Byte = System.IO.File.ReadAllBytes(fileName)
        mAttachments.Add(New KeyValuePair(Of String, Byte())(System.IO.Path.GetFileName(fileName), content))
    End Sub
End Class
