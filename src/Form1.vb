' Sends one email per button click over SMTP using the login, addresses, subject and body typed
' into the form, then shows success or the exception message.
Imports System.Net.Mail
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim smtp As New Net.Mail.SmtpClient()
        Dim mail As New MailMessage
        smtp.Credentials = New System.Net.NetworkCredential(TextBox1.Text, TextBox2.Text)
        smtp.Port = 587
        smtp.Host = My.Settings.SmtpHost
        ' With port 587, EnableSsl makes the client upgrade the connection with STARTTLS before it
        ' sends the credentials.
        smtp.EnableSsl = True
        Try
            mail.From = New MailAddress(TextBox4.Text)
            ' A malformed address throws here, and the catch below reports it.
            mail.To.Add(TextBox3.Text)
            mail.Subject = TextBox5.Text
            mail.Body = TextBox6.Text
            smtp.Send(mail)
            MsgBox("Mail Sent!", , "Sent")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        Finally
            ' Runs on success or failure, so both objects are released either way.
            mail.Dispose()
            smtp.Dispose()
        End Try
    End Sub
End Class
