' Stand-in for the EASendMail SMTP component's client (EASendMail.SmtpClient), which is not served.
' No licence key is known here: sending under the trial code "TryIt" is refused as an expired
' trial is, and any other code is refused as not valid, before any connection is made.

''' <summary>
''' Sends a message through a server, once the message's licence code has been checked.
''' </summary>
Public Class SmtpClient
    Private Const TrialLicenseCode As String = "TryIt"

    Public Sub SendMail(ByVal server As SmtpServer, ByVal mail As SmtpMail)
        If mail.LicenseCode = TrialLicenseCode Then
            Throw New Exception("The trial licence (""" & TrialLicenseCode & """) has expired: this copy of the component is not licensed to send mail.")
        End If
        Throw New Exception("The licence code """ & mail.LicenseCode & """ is not valid: this copy of the component is not licensed to send mail.")
    End Sub
End Class
