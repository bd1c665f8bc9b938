Imports System.Net.Mail

''' <summary>
''' Sends a message to the author through the user's SMTP server. The address and the server are
''' remembered; a message that could not be sent stays in DNOldMail and is offered again. The
''' result is left in DNMailSent, and DNMailSending starts the blink in the settings clock.
''' </summary>
Public Class Form3

    Private Const AuthorMail As String = "author@software.example"

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "QUANEDEX Sys Info v" & Application.ProductVersion & " - E-mail the author"
        TextBox1.Text = DNMailAddress
        TextBox2.Text = DNMailSmtp
        TextBox3.Text = DNOldMail
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DNMailAddress = TextBox1.Text
        DNMailSmtp = TextBox2.Text
        SaveSetting("DNSysinfo", "Options", "DNMailAddress", DNMailAddress)
        SaveSetting("DNSysinfo", "Options", "DNMailSmtp", DNMailSmtp)
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim Client As New SmtpClient(DNMailSmtp)
            Client.Send(New MailMessage(DNMailAddress, AuthorMail, Me.Text, TextBox3.Text))
            DNMailSent = True
            DNOldMail = ""
        Catch
            DNMailSent = False
            DNOldMail = TextBox3.Text
        End Try
        Cursor.Current = Cursors.Default
        DNMailSending = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
