' Runs against the Gmail SMTP stand-in (stubs/gmail_smtp.py) on this machine, under a display.
Public Class Form1Tests
    ''' <summary>
    ''' Resolves four folders up from the test binaries to stubs/outbox; each Send compares its file
    ''' list before and after the click.
    ''' </summary>
    Private Shared ReadOnly Outbox As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "outbox")

    ''' <summary>
    ''' Collects the title of every extra form the timer closes, across all Send calls made by one
    ''' test, so the error test expects three entries.
    ''' </summary>
    Private ReadOnly boxesShown As New List(Of String)

    Public Sub New()
        E_mail_Sender.My.MySettings.Default("SmtpHost") = "localhost"
    End Sub

    <Fact>
    Public Sub MainFormHasItsTitleAndIcon()
        Dim form = E_mail_Sender.My.MyProject.Forms.Form1
        Assert.Equal("E-Mail", form.Text)
        Assert.Equal(16, form.Icon.Width)
    End Sub

    ' Fills the shown main form, presses Send and closes the box it shows; returns the new outbox files.
    Private Function Send(password As String, recipients As String, Optional sender As String = "user@gmail.com") As String()
        Dim before = Directory.GetFiles(Outbox)
        Dim form = E_mail_Sender.My.MyProject.Forms.Form1
        ' A WinForms timer ticks on the UI thread, so it can still fire while PerformClick is
        ' blocked by a modal box and close that box.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    ' Any open form other than the main one counts as the shown
                                    ' box.
                                    Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot form)
                                    If box IsNot Nothing Then boxesShown.Add(box.Text) : box.Close()
                                End Sub
        form.Show()
        Try
            form.TextBox1.Text = "user@gmail.com"
            form.TextBox2.Text = password
            form.TextBox3.Text = recipients
            form.TextBox4.Text = sender
            form.TextBox5.Text = "Hello"
            form.TextBox6.Text = "Hi there"
            closer.Start()
            form.Button1.PerformClick()
        Finally
            closer.Dispose()
            form.Close()
        End Try
        ' Except on full paths leaves only files written during this send; an empty array means
        ' nothing was mailed.
        Return Directory.GetFiles(Outbox).Except(before).ToArray()
    End Function

    <Fact>
    Public Sub SendMailsTheFormToEachRecipientAfterLogin()
        ' Single fails unless exactly one file appeared, so two recipients must produce one
        ' message.
        Dim mail = File.ReadAllText(Send("secret", "a@example.com, b@example.com").Single())
        Assert.Equal({"Sent"}, boxesShown)
        Assert.Contains("X-Authenticated-User: user@gmail.com", mail)
        Assert.Contains("From: user@gmail.com", mail)
        Assert.Contains("To: a@example.com, b@example.com", mail)
        Assert.Contains("Subject: Hello", mail)
        Assert.EndsWith(vbCrLf & vbCrLf & "Hi there" & vbCrLf, mail)
    End Sub

    <Fact>
    Public Sub SendShowsAnErrorWithoutSendingOnWrongPasswordOrBadAddress()
        ' Covers, in order, a rejected password, an empty recipient list and a malformed sender.
        Assert.Empty(Send("wrong", "a@example.com"))
        Assert.Empty(Send("secret", ""))
        Assert.Empty(Send("secret", "a@example.com", "not an address"))
        Assert.Equal({"Error", "Error", "Error"}, boxesShown)
    End Sub
End Class
