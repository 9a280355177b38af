Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading.Tasks

Public Class MailAndCalibrationTests

    <Fact>
    Public Sub WrittenCalibrationAppliesAtOnceAndIsReadBackAtTheNextStart()
        Using form = NewForm("20 50")
            form.TabControl1.SelectedTab = form.tpSetting
            ' Offsets of 1.5 and -2.5 turn the reading 20 50 into 21.50C and 47.50.
            form.txtTempreatureCalibration.Text = "1.5"
            form.txtHumidityCalibration.Text = "-2.5"
            form.btnWriteType.PerformClick()
            Read(form)
            Assert.Equal("21.50C", form.LabTEMP.Text)
        End Using
        ' The second form is opened afresh, so the offsets it shows and applies can come only from
        ' what the first form wrote.
        Using form = Open()
            Assert.Equal("1.5", form.txtTempreatureCalibration.Text)
            Assert.Equal("-2.5", form.txtHumidityCalibration.Text)
            Read(form)
            Assert.Equal("21.50C", form.LabTEMP.Text)
            Assert.Equal("47.50", form.LabHUM.Text)
        End Using
    End Sub

    ''' <summary>
    ''' An SMTP listener on 127.0.0.1:25 that offers STARTTLS with a certificate of its own, which
    ''' the mail client trusts, and takes one mail and gives its whole text, or Nothing when none
    ''' comes within five seconds.
    ''' </summary>
    Private Function Receive() As Task(Of String)
        Dim pfx As String = Path.Combine(Folder, "smtp.pfx")
        ' The certificate is made once with makecert and reused on later runs; the password "test"
        ' given here also opens it below.
        If Not File.Exists(pfx) Then Process.Start("makecert", "-r -n CN=127.0.0.1 -p12 " & pfx & " test " & Path.Combine(Folder, "smtp.cer")).WaitForExit()
        Dim certificate As New X509Certificate2(pfx, "test")
        ' Only hashes are compared, so this self-signed certificate passes despite chain errors
        ' and any other certificate fails.
        ServicePointManager.ServerCertificateValidationCallback = Function(sender, cert, chain, errors) cert.GetCertHashString() = certificate.GetCertHashString()
        ' The listener is started before the task is returned, so a send that follows Receive at
        ' once already finds the port open.
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Return Task.Run(Function()
                            Dim deadline As Date = Now.AddSeconds(5)
                            ' Polling Pending instead of blocking in AcceptTcpClient lets the wait
                            ' end at the deadline, and stopping the listener frees port 25 for the
                            ' next test.
                            Do Until listener.Pending()
                                If Now > deadline Then listener.Stop() : Return Nothing
                                Threading.Thread.Sleep(20)
                            Loop
                            Using client = listener.AcceptTcpClient()
                                ' Stopping right after the first accept means only one connection
                                ' is ever served.
                                listener.Stop()
                                Dim stream As Stream = client.GetStream()
                                Dim reader As New StreamReader(stream), writer As New StreamWriter(stream) With {.AutoFlush = True}
                                writer.Write("220 test" & vbCrLf)
                                Dim text As String = "", data As Boolean = False
                                Do
                                    Dim line As String = reader.ReadLine()
                                    ' Every line, commands and body alike, is kept with a LF
                                    ' ending, which the assertion looking for STARTTLS between two
                                    ' LFs relies on.
                                    text &= line & vbLf
                                    If data Then
                                        ' In data mode only a lone dot ends the body; every other
                                        ' line is just recorded.
                                        If line = "." Then writer.Write("250 ok" & vbCrLf) : data = False
                                    ElseIf line.StartsWith("EHLO") Then
                                        ' The multiline EHLO reply marks all but its last line
                                        ' with 250- and advertises STARTTLS.
                                        writer.Write("250-test" & vbCrLf & "250 STARTTLS" & vbCrLf)
                                    ElseIf line.StartsWith("STARTTLS") Then
                                        writer.Write("220 go on" & vbCrLf)
                                        ' After the 220 reply the talk continues over TLS, so the
                                        ' reader and writer are rebuilt on the SslStream and later
                                        ' lines are recorded decrypted.
                                        stream = New SslStream(stream)
                                        CType(stream, SslStream).AuthenticateAsServer(certificate)
                                        reader = New StreamReader(stream) : writer = New StreamWriter(stream) With {.AutoFlush = True}
                                    ElseIf line.StartsWith("DATA") Then
                                        writer.Write("354 go on" & vbCrLf) : data = True
                                    ElseIf line.StartsWith("QUIT") Then
                                        writer.Write("221 bye" & vbCrLf)
                                        Return text
                                    Else
                                        writer.Write("250 ok" & vbCrLf)
                                    End If
                                Loop
                            End Using
                        End Function)
    End Function

    ''' <summary>
    ''' The throwaway form is built and disposed only for its setup; the mail settings are then
    ''' written, so the form returned by Open loads them.
    ''' </summary>
    Private Function MailForm(ByVal host As String, ByVal reading As String) As FormMain
        NewForm(reading).Dispose()
        Settings.Default.setHost = host
        Settings.Default.setName = "user"
        Settings.Default.setEmail = "meter@example.com"
        Settings.Default.SetReceiv = "keeper@example.com"
        Settings.Default.setPrefix = "Lab"
        Settings.Default.sendMailInterval = 1
        Dim form = Open()
        form.TabControl1.SelectedTab = form.tpEmail
        Return form
    End Function

    <Fact>
    Public Sub ReportModeSendsEachSavedIntervalWithThePrefixAndTheReadings()
        Using form = MailForm("127.0.0.1", "20 50")
            form.rabRportSend.Checked = True
            form.numEmail.Value = 2
            form.btnMailSave.PerformClick()
        End Using
        Using form = Open()
            Assert.Equal(2, form.numEmail.Value)
            form.chbAutoTest.Checked = True
            Dim mail = Receive()
            Read(form)
            ' With the saved interval of 2, the first tick sends nothing and the second sends one
            ' mail.
            Tick(form.Timer_email)
            Assert.False(mail.Wait(300))
            Tick(form.Timer_email)
            Assert.True(mail.Wait(5000))
            ' Long headers are folded as LF plus a space, so undoing that lets the whole subject
            ' match: prefix Lab, then 20.00C, 50.00 and 9.27.
            Assert.Contains("Subject: Lab:Temperature:20.00CHumidity:50.00Dew point:9.27", mail.Result.Replace(vbLf & " ", " "))
            Assert.Contains(vbLf & "STARTTLS" & vbLf, mail.Result)
            Assert.Equal(1, Settings.Default.TestEmailCount)
            form.TBhost.Text = "tried.example.com"
            ' Unticking auto test puts the saved host back, so the host typed just before is
            ' dropped.
            form.chbAutoTest.Checked = False
            Assert.Equal("127.0.0.1", form.TBhost.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmModeSendsOnlyPastTheAlarmLimits()
        ' The first reading, 20, lies within the alarm limits and the second, 60, lies past them,
        ' so only the second tick may send a mail.
        Using form = MailForm("127.0.0.1", "20 50" & vbLf & "60 50")
            form.rabAlarmSend.Checked = True
            ' Checking the alarm option stores mode 1 at once, with no save click.
            Assert.Equal(1, Settings.Default.SenMailMode)
            Dim mail = Receive()
            Read(form)
            Tick(form.Timer_email)
            Assert.False(mail.Wait(300))
            Read(form)
            Tick(form.Timer_email)
            Assert.True(mail.Wait(5000))
            Assert.Contains("60.00C", mail.Result)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyHostIsFlaggedAndAnEmptySenderCountsAsFailedAndNothingIsSent()
        Using form = MailForm("", "20 50")
            form.rabRportSend.Checked = True
            Dim mail = Receive()
            Read(form)
            Tick(form.Timer_email)
            ' A tick with an empty host only flags the host box with this error text.
            Assert.Equal("here is null", form.ErrorProviderEmail.GetError(form.TBhost))
            ' With a host but no sender the send fails and is counted, and the timer goes on.
            form.TBhost.Text = "127.0.0.1"
            form.TBemail.Text = ""
            ' Totalsend_err is shared, so the count is compared with its value before the tick
            ' instead of with zero.
            Dim failed As Double = FormMain.Totalsend_err
            Tick(form.Timer_email)
            Assert.Equal(failed + 1, FormMain.Totalsend_err)
            ' Result blocks until the listener gives up after five seconds and returns Nothing,
            ' which shows that no connection was made.
            Assert.Null(mail.Result)
        End Using
    End Sub

End Class
