Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Tasks

Public Class MailAndCalibrationTests

    <Fact>
    Public Sub WrittenCalibrationAppliesAtOnceAndIsReadBackAtTheNextStart()
        Using form = NewForm("20 50")
            form.TabControl1.SelectedTab = form.tpSetting
            form.txtTempreatureCalibration.Text = "1.5"
            form.txtHumidityCalibration.Text = "-2.5"
            form.btnWriteType.PerformClick()
            Read(form)
            Assert.Equal("21.50C", form.LabTEMP.Text)
        End Using
        Using form = Open()
            Assert.Equal("1.5", form.txtTempreatureCalibration.Text)
            Assert.Equal("-2.5", form.txtHumidityCalibration.Text)
            Read(form)
            Assert.Equal("21.50C", form.LabTEMP.Text)
            Assert.Equal("47.50", form.LabHUM.Text)
        End Using
    End Sub

    ''' <summary>
    ''' An SMTP listener on 127.0.0.1:25 that takes one mail and gives its whole text, or Nothing
    ''' when none comes within five seconds.
    ''' </summary>
    Private Function Receive() As Task(Of String)
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Return Task.Run(Function()
                            Dim deadline As Date = Now.AddSeconds(5)
                            Do Until listener.Pending()
                                If Now > deadline Then listener.Stop() : Return Nothing
                                Threading.Thread.Sleep(20)
                            Loop
                            Using client = listener.AcceptTcpClient(), reader As New StreamReader(client.GetStream()), writer As New StreamWriter(client.GetStream())
                                listener.Stop()
                                writer.AutoFlush = True
                                writer.Write("220 test" & vbCrLf)
                                Dim text As String = ""
                                Do
                                    Dim line As String = reader.ReadLine()
                                    text &= line & vbLf
                                    If line.StartsWith("DATA") Then
                                        writer.Write("354 go on" & vbCrLf)
                                    ElseIf line.StartsWith("QUIT") Then
                                        writer.Write("221 bye" & vbCrLf)
                                        Return text
                                    ElseIf Not text.Contains("354") OrElse line = "." Then
                                        writer.Write("250 ok" & vbCrLf)
                                    End If
                                Loop
                            End Using
                        End Function)
    End Function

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
            Tick(form.Timer_email)
            Assert.False(mail.Wait(300))
            Tick(form.Timer_email)
            Assert.True(mail.Wait(5000))
            Assert.Contains("Subject: Lab:Temperature:20.00CHumidity:50.00Dew point:9.27", mail.Result.Replace(vbLf & " ", " "))
            Assert.Equal(1, Settings.Default.TestEmailCount)
            form.TBhost.Text = "tried.example.com"
            form.chbAutoTest.Checked = False
            Assert.Equal("127.0.0.1", form.TBhost.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmModeSendsOnlyPastTheAlarmLimits()
        Using form = MailForm("127.0.0.1", "20 50" & vbLf & "60 50")
            form.rabAlarmSend.Checked = True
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
    Public Sub AnEmptyHostIsFlaggedAndNothingIsSent()
        Using form = MailForm("", "20 50")
            form.rabRportSend.Checked = True
            Dim mail = Receive()
            Read(form)
            Tick(form.Timer_email)
            Assert.Equal("here is null", form.ErrorProviderEmail.GetError(form.TBhost))
            Assert.Null(mail.Result)
        End Using
    End Sub

End Class
