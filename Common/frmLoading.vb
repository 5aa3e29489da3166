''' <summary>
''' A small window that says the screen is busy; shown modeless while the screen waits for data.
''' </summary>
Public Class frmLoading
    Inherits System.Windows.Forms.Form
    Private lblMessage As New Label

    Public Sub New()
        MyBase.New()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.ControlBox = False
        Me.Size = New Size(260, 80)
        Me.Text = "Loading..."
        lblMessage.Dock = DockStyle.Fill
        lblMessage.TextAlign = ContentAlignment.MiddleCenter
        lblMessage.Text = "Please wait..."
        Me.Controls.Add(lblMessage)
    End Sub

    Public Sub SetMessage(ByVal message As String)
        If message <> "" Then lblMessage.Text = message
    End Sub
End Class
