' Stand-in for the EASendMail SMTP component's server settings (EASendMail.SmtpServer and
' EASendMail.SmtpConnectType), which are not served.

''' <summary>
''' How the connection is secured.
''' </summary>
Public Enum SmtpConnectType
    ''' <summary>
    ''' TLS from the moment the connection opens (as on port 465), not through STARTTLS.
    ''' </summary>
    ConnectDirectSSL
End Enum

''' <summary>
''' The SMTP server a message is sent through, with the account to log in with.
''' </summary>
Public Class SmtpServer
    Private ReadOnly mServer As String
    Private mPort As Integer = 25
    Private mConnectType As SmtpConnectType
    Private mUser As String
    Private mPassword As String

    Public Sub New(ByVal server As String)
        mServer = server
    End Sub

    Public Property Port() As Integer
        Get
            Return mPort
        End Get
        Set(ByVal value As Integer)
            mPort = value
        End Set
    End Property

    Public Property ConnectType() As SmtpConnectType
        Get
            Return mConnectType
        End Get
        Set(ByVal value As SmtpConnectType)
            mConnectType = value
        End Set
    End Property

    Public Property User() As String
        Get
            Return mUser
        End Get
        Set(ByVal value As String)
            mUser = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return mPassword
        End Get
        Set(ByVal value As String)
            mPassword = value
        End Set
    End Property
End Class
