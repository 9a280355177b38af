' Reads a temperature and humidity device on a timer, shows and logs the readings, and sends them
' by email. TimerReading counts ticks and, every ReadingInterval ticks, starts a worker thread
' that calls EntryAPI.EMyReadHUM. The threadFlag field stops a new read from starting while one is
' still running. The next due tick checks the values left in HumTEMP and HumHUM, adds the
' calibration offsets, shows them and may play a wave file. Timer_email separately sends report or
' threshold mail and keeps success and failure counts. Most option handlers copy a control value
' into My.Settings and save at once, and conversion helpers feed getConvertResult.
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Net.Mail

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the date and time text from the radio buttons; no return type is declared, so it
    ''' returns Object. At 13:05:07 the 24-hour choice gives "13:05:07" and the 12-hour choice gives
    ''' "1:5:7PM".
    ''' </summary>
    Private Function GetTimeStyle() ' 獲取日期 + 時間
        Dim Year, Month, Day, str As String
        Dim Hour, Minute, Second As Byte
        Year = "" : Month = "" : Day = "" : str = ""

        Year = Date.Now.Year.ToString
        Month = Date.Now.Month.ToString
        Day = Date.Now.Day.ToString
        Hour = Date.Now.Hour
        Minute = Date.Now.Minute
        Second = Date.Now.Second
        ' Maps hour 0 to 12 and hours 13 to 23 to 1 to 11; minutes and seconds are not zero-padded
        ' in this branch. If neither time radio is checked, str stays empty.
        If RBtime12.Checked = True Then

            If Hour < 12 Then
                str = If(Hour = 0, 12, Hour) & ":" & Minute & ":" & Second & "AM"
            Else
                str = If(Hour = 12, 12, Hour - 12) & ":" & Minute & ":" & Second & "PM"
            End If
        ElseIf RBtime24.Checked = True Then

            ' Pads minutes and seconds to two digits but not the hour, so 9:05:07 stays "9:05:07".
            str = Hour & ":"
            If Minute < 10 Then
                str &= "0" & Minute & ":"
            Else
                str &= Minute & ":"
            End If


            If Second < 10 Then
                str &= "0" & Second
            Else
                str &= Second
            End If
        End If

        Dim str_date As String = ""

        ' Each date format is tested on its own; with none checked the function returns an empty
        ' string. YMD takes its unit words from htShowText, while MDY uses literal letters.
        If RBdateYMD.Checked = True Then
            str_date = Year & indexHtValue(htShowText, "Y") & Month & indexHtValue(htShowText, "M") & Day & indexHtValue(htShowText, "D") & " " & str
        End If
        If RBdateMDY.Checked = True Then
            str_date = Month & "M " & Day & "D " & Year & "Y  " & str
        End If
        If RBdateDMY.Checked = True Then
            str_date = Day & "/" & Month & "/" & Year & "  " & str
        End If
        Return str_date
    End Function
    '=============================
    'Input: Binary code
    'Output: Decimal value
    '=============================
    Public Function Bin2Dec(strBin As String) As Double
        ' Reads the most significant digit first and weights it by 2 raised to the remaining
        ' length minus one, then drops it. "1011" gives 8+0+2+1 = 11. Any character CInt cannot
        ' convert jumps to err and returns -1.
        On Error GoTo err
        Dim i, j As Double
        Bin2Dec = 0
        ' An empty input is treated as "0" and returns 0 instead of failing.
        If strBin = "" Then strBin = "0"
        j = Len(strBin)
        For i = 1 To j
            Bin2Dec = Bin2Dec + CInt(Strings.Left(strBin, 1)) * 2 ^ (Len(strBin) - 1)
            strBin = Strings.Right(strBin, Len(strBin) - 1)
        Next i
        Exit Function
err:
        Bin2Dec = -1
    End Function
    '===================================
    'Input: the value of decimal
    'Output: Binary code as string
    '====================================
    Public Function Dec2Bin(ByVal bDec As Double) As String
        ' Divides by two repeatedly and puts each remainder on the left, then pads to eight
        ' characters. 5 gives "101" and then "00000101". Zero or negative input skips the loop and
        ' comes back as "00000000".
        On Error GoTo err
        Dec2Bin = ""
        ' Values above 255 return the text "-1" rather than a binary string.
        If bDec > 255 Then
            Dec2Bin = "-1"
            Exit Function
        End If
        Do While bDec > 0
            '將除二餘數置於字串的最左邊
            Dec2Bin = CStr(bDec Mod 2) & Dec2Bin
            '將商存入bDec
            bDec = Fix(bDec / 2) '公式左邊的值是右邊公式計算後的值
        Loop
        If Len(Dec2Bin) < 9 Then       '個人習慣8bits以下補0
            Do While Len(Dec2Bin) < 8
                Dec2Bin = "0" & Dec2Bin
            Loop
        End If
        Exit Function
err:
        Dec2Bin = "0"
    End Function

    ''' <summary>
    ''' Gives a two-digit uppercase hex text for a byte: 10 gives "0A" and 255 gives "FF".
    ''' </summary>
    Public Function Hex2bit(ByVal var As Byte) As String

        If var < 16 Then
            Return "0" & Hex(var)
        Else
            Return Hex(var)
        End If

    End Function


    ''' <summary>
    ''' Walks from the rightmost character, so i is the power of 16 for that digit. "1F" gives 15*1
    ''' + 1*16 = 31, and an empty string gives 0.
    ''' </summary>
    Public Function HexToDec(ByVal str As String) As Double

        Dim i, j As Integer
        Dim strVar As String
        str = Trim(str)
        j = Len(str)
        For i = 0 To j - 1
            strVar = Mid(str, j - i, 1)
            Select Case strVar
                Case "a", "A"
                    HexToDec = HexToDec + 10 * 16 ^ i
                Case "b", "B"
                    HexToDec = HexToDec + 11 * 16 ^ i
                Case "c", "C"
                    HexToDec = HexToDec + 12 * 16 ^ i
                Case "d", "D"
                    HexToDec = HexToDec + 13 * 16 ^ i
                Case "e", "E"
                    HexToDec = HexToDec + 14 * 16 ^ i
                Case "f", "F"
                    HexToDec = HexToDec + 15 * 16 ^ i
                Case "0" To "9"
                    HexToDec = HexToDec + Val(strVar) * 16 ^ i
                ' Any other character resets the total gathered so far to 0, and the loop then
                ' goes on adding the more significant digits.
                Case Else
                    HexToDec = 0
            End Select
        Next
    End Function

    ''' <summary>
    ''' Runs on the worker thread started by TimerReading_Tick. The return value of EMyReadHUM
    ''' replaces HumTEMP. Clearing threadFlag afterwards lets the next due tick use the results and
    ''' start another read.
    ''' </summary>
    Public Sub threadReadHUMSub()

        Me.HumTEMP = EntryAPI.EMyReadHUM(HumTEMP, HumHUM)

        Me.threadFlag = False

    End Sub

    ''' <summary>
    ''' Counts timer ticks, so the read period is ReadingInterval ticks. Results of one read are
    ''' shown on the next due tick, just before the next read starts.
    ''' </summary>
    Private Sub TimerReading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerReading.Tick

        Me.timeReadCount = Me.timeReadCount + 1

        If (Me.timeReadCount >= ReadingInterval) Then
            ' The counter resets even when a read is still running, so a busy tick waits a whole
            ' further interval before trying again.
            timeReadCount = 0 ''時間計數清0
            If threadFlag = False Then

                ' On the first due tick there is no result yet, so it only clears isFirst and goes
                ' on to start a read.
                If (isFirst = False) Then
                    ' A reading of 888 or 999 stops reading and shows "Device error". Exit Sub
                    ' skips starting a new read thread.
                    If (HumTEMP = 888) Then

                        Me.btnStop.PerformClick() '停止讀取資料

                        LabTEMP.Text = "Device error"


                        Exit Sub
                    End If
                    If (HumTEMP = 999) Then

                        Me.btnStop.PerformClick() '停止讀取資料

                        LabTEMP.Text = "Device error"

                        Exit Sub
                    End If

                    ' Checked on the raw value before calibration is added.
                    If (HumTEMP > 121.83) Then
                        Me.btnStop.PerformClick() '停止讀取資料
                        LabTEMP.Text = "Sensor error"

                        Exit Sub
                    End If

                    ' The offsets are added to the shared fields themselves; the next read
                    ' overwrites them with fresh values.
                    HumTEMP = HumTEMP + HumTEMPCalibration '溫度校正
                    HumHUM = HumHUM + HumHUMCalibration  '濕度校正
                    Call showTemperatureAndHumidity(CDec(HumTEMP), CDec(HumHUM))

                    ' Switches the label colour on each shown reading, so a new reading is visible
                    ' even when the value has not changed.
                    If Read_flag = False Then
                        LabTEMP.ForeColor = Color.Red
                        LabHUM.ForeColor = Color.Red
                        LabDEW.ForeColor = Color.Red
                    Else
                        LabTEMP.ForeColor = Color.Blue
                        LabHUM.ForeColor = Color.Blue
                        LabDEW.ForeColor = Color.Blue
                    End If
                    Read_flag = Not Read_flag
                    If chbShowEndRecord.Checked = True Then

                        Try
                            ' Scrolls to the last row. Any exception shows a message box with the
                            ' row count instead of stopping the tick.
                            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
                        Catch

                            MsgBox("DataGridView1.Rows.Count" & DataGridView1.Rows.Count)

                        End Try
                    End If
                    If chbWaveTempreatureEnable.Checked = True Then

                        ' Val reads the leading number of the label text, so the limits are
                        ' checked against what is shown, not HumTEMP. Each out-of-range tick
                        ' starts another sound thread.
                        If (Val(LabTEMP.Text) > tempWavUpper) Or (Val(LabTEMP.Text) < tempWaveLower) Then
                            Dim trd As Thread ''定義執行緒

                            trd = New Thread(AddressOf Me.playTempWaveThread)
                            trd.Start()
                        End If
                    End If
                    If chbWaveHumidity.Checked = True Then
                        If (Val(LabHUM.Text) > HumWaveUpper) Or (Val(LabHUM.Text) < HumWaveLower) Then

                            Dim trd As Thread ''定義執行緒

                            trd = New Thread(AddressOf Me.playHumWaveThread)
                            trd.Start()
                        End If
                    End If

                Else
                    isFirst = False
                End If


                Dim threadReadHUM As Thread ''定義執行緒

                threadReadHUM = New Thread(AddressOf Me.threadReadHUMSub)
                ' The flag is set before Start. If it were set after, the worker could finish and
                ' clear it first, and the flag would stay True and block every later read.
                threadFlag = True
                threadReadHUM.Start()


            End If


        End If


    End Sub


    ''' <summary>
    ''' Writes the type mark 90 and each offset as its whole part plus 20 and its tenths, in the
    ''' form FormMain_Load reads them back: -1.5 is written as 18 and 5.
    ''' </summary>
    Private Sub btnWriteType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteType.Click
        Dim temp As Integer = CInt(Val(txtTempreatureCalibration.Text) * 10) + 200 ''偏移量 + 20 以 0.1 為單位
        Dim hum As Integer = CInt(Val(txtHumidityCalibration.Text) * 10) + 200
        id(0) = 90
        id(1) = temp \ 10
        id(2) = temp Mod 10
        id(3) = hum \ 10
        id(4) = hum Mod 10
        EntryAPI.EMyWriteEP(id(0), id(1), id(2), id(3), id(4))
        ' The offsets are rebuilt from the digits just written rather than from the text boxes.
        ' Later readings at once use the same values the device holds.
        HumTEMPCalibration = id(1) + id(2) / 10 - 20
        HumHUMCalibration = id(3) + id(4) / 10 - 20
    End Sub

    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged

        ' Saves the unit choice at once and also keeps it in UnitCorF for the running form.
        isFirstReadData = True
        If RB1.Checked = True Then
            My.Settings.Temp_UnitCF = True
        Else
            My.Settings.Temp_UnitCF = False
        End If
        Me.UnitCorF = RB1.Checked

        My.Settings.Save()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        ' Only stops the timer; a read thread already running still finishes and clears
        ' threadFlag. The error paths in TimerReading_Tick reach this through PerformClick.
        TimerReading.Enabled = False
        btnStop.Enabled = False
        btnReading.Enabled = True
        btnReading.ForeColor = Color.Red
        btnStop.ForeColor = Color.Blue
    End Sub

    Private Sub btnReading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReading.Click

        ' The labels show the waiting text until the first due tick after a read has finished.
        ' timeReadCount is not reset, so counting carries on from where it stopped.
        LabTEMP.Text = indexHtValue(htShowText, "waiting")
        LabHUM.Text = indexHtValue(htShowText, "waiting")

        LabDEW.Text = indexHtValue(htShowText, "waiting")

        btnReading.Enabled = False
        btnStop.Enabled = True
        btnReading.ForeColor = Color.Blue
        btnStop.ForeColor = Color.Red

        TimerReading.Enabled = True

    End Sub

    ''' <summary>
    ''' Appends one CSV line per call to dataFileName, which holds its value between calls. ListNo
    ''' numbers the lines within the current file.
    ''' </summary>
    Sub SaveData(ByVal strdate As String)
        Dim folder As String = Me.txtSaveDirectry.Text

        If dataFileName = String.Empty Then

            ' The name is made from the current time, so two files started in the same second get
            ' the same name and the second appends to the first.
            dataFileName = folder & "\HidTEMPerHUM_" & Date.Now.Year & "Y" & Date.Now.Month & "M" & Date.Now.Day & "D" & Date.Now.Hour & "h" & Date.Now.Minute & "m" & Date.Now.Second & "s"

            ' GetFullPath makes a relative folder absolute against the current directory.
            dataFileName = System.IO.Path.GetFullPath(dataFileName & ".csv") ''每次按開始記錄的時候 檔名是由當前時間來組成的


        End If

        '=========================================================

        ''''如果檔案不存在 就創建檔案
        If My.Computer.FileSystem.DirectoryExists(folder) = False Then
            My.Computer.FileSystem.CreateDirectory(folder)
        End If
        ' With a limit of 100, the call where ListNo is 101 starts a new time-named file and
        ' numbers from 1 again.
        If ListNo > Val(cboSaveFileItems.Text) Then


            ''如果記錄計數器大於 設定的檔案長度 就創建新檔案''' 

            ListNo = 1 ''每創建新的檔案 清空計數

            dataFileName = folder & "\HidTEMPerHUM_" & Date.Now.Year & "Y" & Date.Now.Month & "M" & Date.Now.Day & "D" & Date.Now.Hour & "h" & Date.Now.Minute & "m" & Date.Now.Second & "s"

            dataFileName = System.IO.Path.GetFullPath(dataFileName & ".csv") ''每次按開始記錄的時候 檔名是由當前時間來組成的


        End If


        ' A new file gets a header line from htShowText first, and numbering restarts at 1.
        If System.IO.File.Exists(dataFileName) = False Then


            ListNo = 1 ''每創建新的檔案 清空計數

            My.Computer.FileSystem.WriteAllText(dataFileName, indexHtValue(htShowText, "NO") & "  ," & indexHtValue(htShowText, "time") & "  ," & indexHtValue(htShowText, "Temp") & "  , " & indexHtValue(htShowText, "Hum") & "  , " & indexHtValue(htShowText, "DEW") & vbCrLf, True)

        End If

        If System.IO.File.Exists(dataFileName) = True Then
            ' Writes the label texts as shown, so units and calibration are as displayed.
            My.Computer.FileSystem.WriteAllText(dataFileName, ListNo & ", " & strdate & ", " & LabTEMP.Text & ", " & LabHUM.Text & ", " & LabDEW.Text & vbCrLf, True)

        End If

    End Sub

    Private Sub RB_recording_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_recording.CheckedChanged
        If RB_recording.Checked = True Then
            ' Choosing recording starts reading through the same path as the Reading button.
            btnReading.PerformClick()
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dialog As New FolderBrowserDialog
        dialog.SelectedPath = txtSaveDirectry.Text
        If dialog.ShowDialog() = DialogResult.OK Then
            txtSaveDirectry.Text = dialog.SelectedPath
            My.Settings.SetFileDirectory = dialog.SelectedPath
            My.Settings.Save()
            ' Clearing the name makes SaveData build a new time-named file in the chosen folder.
            dataFileName = String.Empty ''下一筆資料寫入新資料夾的新檔案
        End If
    End Sub

    Private Sub btnFileSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSaveItem.Click
        My.Settings.saveFileItems = Val(cboSaveFileItems.Text)
        My.Settings.Save()
    End Sub

    Private Sub btnShowFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFolder.Click
        ' The path is quoted so folders with spaces open as one argument.
        Process.Start("explorer.exe", """" & txtSaveDirectry.Text & """")
    End Sub

    Private Sub NUD_read_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.Save()

    End Sub
    'Input: the string of number
    'Output: return BCD value
    Public Function getConvertResult(ByVal txt As String) As Double ''返回十六進制的溫度字串

        ' Packs a reading into a sign-and-magnitude byte: a sign bit, three bits for the whole
        ' part and four bits for one decimal digit. "2.5" gives "0"+"010"+"0101" = 37, and "-3.2"
        ' gives "1"+"011"+"0010" = 178.
        Dim test_str As String = "" ''測試用字串

        Dim MyValue As Double ''數值

        Dim MyDotValue As Integer

        Dim MyDecValue As Integer

        Dim i As Integer

        MyValue = Val(txt) ''轉為數值

        For i = 1 To Len(MyValue.ToString)

            ' The comma branch covers cultures where Double.ToString writes a comma as the decimal
            ' separator. Only the last character of the number text is taken as the decimal digit.
            If Mid(MyValue.ToString, i, 1) = "." Then

                MyDotValue = Val(Strings.Left(MyValue.ToString, i - 1)) ' to Integer
                MyDecValue = Convert.ToInt32(Strings.Right(MyValue.ToString, 1)) ' to Decimal value
                Exit For ''跳出


            ElseIf Mid(MyValue.ToString, i, 1) = "," Then
                MyDotValue = Val(Strings.Left(MyValue.ToString, i - 1))
                MyDecValue = Convert.ToInt32(Strings.Right(MyValue.ToString, 1))
                Exit For ''跳出
            End If

        Next

        ' If no separator was found, the For loop ends with i at length plus one. The value is
        ' whole, so "4" gives "0"+"100"+"0000" = 64.
        If i = (Len(MyValue.ToString) + 1) Then ''如果循環執行到最後一位

            MyDotValue = MyValue
            MyDecValue = 0

        End If

        ' A negative whole part sets the sign bit and is made positive before its low three bits
        ' are taken.
        If (MyDotValue >= 0) And (MyDotValue <= 8) Then
            test_str = test_str & "0"
        ElseIf (MyDotValue >= -8) And (MyDotValue <= -1) Then

            test_str = test_str & "1"
            MyDotValue = 0 - MyDotValue
        End If
        test_str = test_str & Strings.Right(Dec2Bin(MyDotValue), 3) ''十進制轉二進制 並取出最後三位添加到測試字符串的後面

        test_str = test_str & Strings.Right(Dec2Bin(MyDecValue), 4)  ''配合 圖表中的小數點的算法來取二進制小數值

        Return Bin2Dec(test_str)

    End Function

    Private Sub numRreadInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRreadInterval.ValueChanged

        ' The new interval takes effect on the next tick but is only saved by btnHumSave.
        ReadingInterval = numRreadInterval.Value


    End Sub

    Private Sub btnHumSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHumSave.Click
        My.Settings.readInterval = numRreadInterval.Value
        My.Settings.tempWaveUpper = Val(txtTempWaveUpper.Text)
        My.Settings.tempWaveLower = Val(txtTempWavLower.Text)
        My.Settings.HumWaveUpper = Val(txtHumWaveUpper.Text)
        My.Settings.HumWaveLower = Val(txtHumWaveLower.Text)
        ' The in-memory limits used by the reading timer are reloaded from the saved settings, so
        ' they match what was stored.
        tempWavUpper = My.Settings.tempWaveUpper
        tempWaveLower = My.Settings.tempWaveLower
        HumWaveUpper = My.Settings.HumWaveUpper
        HumWaveLower = My.Settings.HumWaveLower
        My.Settings.Save()
    End Sub

    Private Sub chbWaveTempreatureEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWaveTempreatureEnable.CheckedChanged
        My.Settings.TempWaveEnable = chbWaveTempreatureEnable.Checked
        My.Settings.Save()
    End Sub

    Private Sub chbWaveHumidity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWaveHumidity.CheckedChanged
        My.Settings.HumWaveEnable = chbWaveHumidity.Checked
        My.Settings.Save()
    End Sub

    Private Sub btnTempWavBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempWavBrowse.Click
        Dim dialog As New OpenFileDialog
        dialog.Filter = "Wave (*.wav)|*.wav"
        If dialog.ShowDialog() = DialogResult.OK Then
            txtTempreatureWave.Text = dialog.FileName
            My.Settings.SetWaveFileTemp = dialog.FileName
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnHumWaveBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHumWaveBrowse.Click
        Dim dialog As New OpenFileDialog
        dialog.Filter = "Wave (*.wav)|*.wav"
        If dialog.ShowDialog() = DialogResult.OK Then
            txtHumidityWave.Text = dialog.FileName
            My.Settings.setWaveFileHum = dialog.FileName
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Two seconds after the form has loaded, the automatic measure mode starts reading.
    ''' </summary>
    Private Sub TimerFirstLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFirstLoad.Tick
        If isFormLoadOver Then
            firstLoadTimeCount = firstLoadTimeCount + 1
            If firstLoadTimeCount >= 2 Then
                TimerFirstLoad.Enabled = False
                If RB_auto.Checked Then btnReading.PerformClick()
            End If
        End If
    End Sub

    Private Sub RB_auto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_auto.CheckedChanged
        If RB_auto.Checked = True Then
            My.Settings.runMode = True
            My.Settings.Save()
        Else
            My.Settings.runMode = False
            My.Settings.Save()
        End If

    End Sub

    Private Sub sendEmail(ByVal Mhost As String _
                          , ByVal Mname As String _
                          , ByVal Mpassword As String _
                          , ByVal Mreceive As String _
                          , ByVal Msubject As String _
                          , ByVal Mbody As String)

        ' A missing host, user name or recipient counts as a failed send without contacting the
        ' server.
        If Mhost = "" Or Mname = "" Or Mreceive = "" Then
            Totalsend_err = Totalsend_err + 1
            Exit Sub
        End If
        Dim mail As New SmtpClient
        mail.Host = Mhost
        mail.UseDefaultCredentials = False
        mail.Credentials = New NetworkCredential(Mname, Mpassword)
        ' The server must take STARTTLS, so the user name and password never go out in clear.
        mail.EnableSsl = True

        mail.DeliveryMethod = SmtpDeliveryMethod.Network



        Try
            ' Sender and recipient come from the text boxes, not from the Mreceive parameter. An
            ' empty or malformed address fails here and is counted like a failed send.
            Using message As New MailMessage(TBemail.Text, TBreceiveEmail.Text)

                message.Subject = Msubject

                message.Body = Mbody
                message.BodyEncoding = System.Text.Encoding.UTF8
                message.IsBodyHtml = True

                mail.Send(message)
            End Using
            ' Counted only when Send returns without an exception.
            TotalSend_ok = TotalSend_ok + 1 ''成功的寄出e-mail 計數+1
            If chbAutoTest.Checked = True Then
                ' In auto test mode each successful send also raises a counter kept in the saved
                ' settings.
                My.Settings.TestEmailCount = My.Settings.TestEmailCount + 1
                My.Settings.Save()
            End If

        Catch e As Exception
            Totalsend_err = Totalsend_err + 1 ''失敗的寄出e-mail 計數+1
        Finally
            ' The client is disposed whether the send worked or failed.
            mail.Dispose()
        End Try
    End Sub

    Private Sub rabSenMailStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabSenMailStop.CheckedChanged

        If rabSenMailStop.Checked = True Then
            ' The mode values are 0 for stop, 1 for alarm and 2 for report. Choosing stop leaves
            ' Timer_email running, and its tick then does nothing because neither send mode is
            ' checked.
            My.Settings.SenMailMode = 0
            My.Settings.Save()
        End If
    End Sub

    Private Sub rabRportSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabRportSend.CheckedChanged
        ' Enables the email timer on any change of this radio, whether it becomes checked or
        ' unchecked.
        Timer_email.Enabled = True
        If rabRportSend.Checked = True Then
            My.Settings.SenMailMode = 2
            My.Settings.Save()
        End If


    End Sub

    Private Sub rabAlarmSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabAlarmSend.CheckedChanged
        Timer_email.Enabled = True
        If rabAlarmSend.Checked = True Then
            My.Settings.SenMailMode = 1
            My.Settings.Save()
        End If
    End Sub

    Private Sub chbAutoTest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAutoTest.CheckedChanged
        ' Starting a test resets the saved success count to 0.
        If chbAutoTest.Checked = True Then
            My.Settings.TestEmailCount = 0 ''測試開始 計數清0
            My.Settings.Save()
        Else
            ' Ending a test reloads the account fields from the settings. btnMailSave does not
            ' store them while the test is on, so edits made during the test are discarded.
            readEmailConfig() ''測試中未儲存的帳號設定 還原
        End If
    End Sub

    Private Sub numEmail_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numEmail.ValueChanged

        ' The mail period is a number of Timer_email ticks, applied without saving.
        SendMailTick = numEmail.Value

    End Sub

    Private Sub Timer_email_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_email.Tick

        Me.timeEmailCount = Me.timeEmailCount + 1 ''發送郵件的時間計數器 + 1

        ' Report mode sends on every due tick. Alarm mode sends only when a limit is crossed.
        If (Me.timeEmailCount >= SendMailTick) Then

            timeEmailCount = 0 ''時間計數清0
            If rabRportSend.Checked = True Then

                Dim str_OK_or_NO, reading, subject As String
                ' Counts sends made before this one: 3 successes and 1 failure give "3/4".
                str_OK_or_NO = TotalSend_ok & "/" & (TotalSend_ok + Totalsend_err)
                reading = indexHtValue(htShowText, "Temp") & ":" & Me.LabTEMP.Text & indexHtValue(htShowText, "Hum") & ":" & Me.LabHUM.Text & indexHtValue(htShowText, "DEW") & ":" & Me.LabDEW.Text

                subject = Me.TBprefix.Text & ":" & reading ''主題是由 用戶自定的前序 + 反饋字串

                Dim body As String = str_OK_or_NO & "," & Date.Now & ": " & reading

                ' The first empty field gets an error mark and the tick ends. Each field's mark is
                ' cleared only once that field passes.
                If TBhost.Text = "" Then

                    ErrorProviderEmail.SetError(Me.TBhost, "here is null")

                    Exit Sub

                End If
                ErrorProviderEmail.SetError(Me.TBhost, "")
                If TBname.Text = "" Then

                    ErrorProviderEmail.SetError(Me.TBname, "here is null")

                    Exit Sub

                End If
                ErrorProviderEmail.SetError(Me.TBname, "")

                If TBreceiveEmail.Text = "" Then

                    ErrorProviderEmail.SetError(Me.TBreceiveEmail, "here is null")

                    Exit Sub

                End If
                ErrorProviderEmail.SetError(Me.TBreceiveEmail, "")

                sendEmail(TBhost.Text, TBname.Text, TBpassword.Text, TBreceiveEmail.Text, subject, body) ''執行發送郵件函數

                Lab_sendemailsubject.Text = indexHtValue(htShowText, "sendSubject") & subject

                Lab_sendEmailbody.Text = indexHtValue(htShowText, "sendBody") & body

            ElseIf rabAlarmSend.Checked = True Then
                ''電郵警報模式
                If ((Val(Me.LabTEMP.Text) >= My.Settings.AlarmUperTemp) Or (Val(Me.LabTEMP.Text) <= My.Settings.AlarmLowerTemp)) Or ((Val(Me.LabHUM.Text) >= My.Settings.AlarmUperHum) Or (Val(Me.LabHUM.Text) <= My.Settings.AlarmLowerHum)) Then
                    Dim str_OK_or_NO, reading, subject As String
                    str_OK_or_NO = TotalSend_ok & "/" & (TotalSend_ok + Totalsend_err)
                    reading = indexHtValue(htShowText, "Temp") & ":" & Me.LabTEMP.Text & indexHtValue(htShowText, "Hum") & ":" & Me.LabHUM.Text & indexHtValue(htShowText, "DEW") & ":" & Me.LabDEW.Text

                    subject = Me.TBprefix.Text & ":" & reading ''主題是由 用戶自定的前序 + 反饋字串

                    Dim body As String = str_OK_or_NO & "," & Date.Now & ": " & reading

                    If TBhost.Text = "" Then

                        ErrorProviderEmail.SetError(Me.TBhost, "here is null")

                        Exit Sub

                    End If
                    ErrorProviderEmail.SetError(Me.TBhost, "")
                    If TBname.Text = "" Then

                        ErrorProviderEmail.SetError(Me.TBname, "here is null")

                        Exit Sub

                    End If
                    ErrorProviderEmail.SetError(Me.TBname, "")

                    If TBreceiveEmail.Text = "" Then

                        ErrorProviderEmail.SetError(Me.TBreceiveEmail, "here is null")

                        Exit Sub

                    End If
                    ErrorProviderEmail.SetError(Me.TBreceiveEmail, "")

                    sendEmail(TBhost.Text, TBname.Text, TBpassword.Text, TBreceiveEmail.Text, subject, body) ''執行發送郵件函數

                    Lab_sendemailsubject.Text = indexHtValue(htShowText, "sendSubject") & subject

                    Lab_sendEmailbody.Text = indexHtValue(htShowText, "sendBody") & body

                    ' Only the alarm branch updates the success/attempt label.
                    Lab_okerr.Text = str_OK_or_NO
                End If
            End If

        End If


    End Sub

    Private Sub btnMailSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailSave.Click
        ''儲存郵件設置
        My.Settings.AlarmUperTemp = Val(txtAlarmUperTemp.Text)
        My.Settings.AlarmLowerTemp = Val(txtAlarmLowerTemp.Text)
        My.Settings.AlarmUperHum = Val(txtAlarmUperHUm.Text)
        My.Settings.AlarmLowerHum = Val(txtAlarmLowerHum.Text)
        ' The account fields are left alone during an auto test, so the stored account stays as it
        ' was.
        If chbAutoTest.Checked = False Then
            My.Settings.setHost = TBhost.Text
            My.Settings.setEmail = TBemail.Text
            My.Settings.setName = TBname.Text
            My.Settings.setPassword = TBpassword.Text
        End If


        My.Settings.SetReceiv = TBreceiveEmail.Text
        My.Settings.setPrefix = TBprefix.Text
        My.Settings.sendMailInterval = numEmail.Value
        My.Settings.Save()

    End Sub

    Private Sub readEmailConfig()
        ' Fills the email text boxes from the saved settings; chbAutoTest also uses it to undo
        ' unsaved account edits.
        TBhost.Text = My.Settings.setHost
        TBemail.Text = My.Settings.setEmail
        TBname.Text = My.Settings.setName
        TBpassword.Text = My.Settings.setPassword
        TBreceiveEmail.Text = My.Settings.SetReceiv
        TBprefix.Text = My.Settings.setPrefix
    End Sub

    Private Sub playTempWaveThread()
        ' Runs on its own thread started from TimerReading_Tick. Each call creates a new PlaySound
        ' for the chosen file.
        Dim wave As New PlaySound
        wave.playMusic(txtTempreatureWave.Text)
    End Sub

    Private Sub playHumWaveThread()
        Dim wave As New PlaySound
        wave.playMusic(txtHumidityWave.Text)
    End Sub

    Private Sub chbtemperature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbtemperature.CheckedChanged
        My.Settings.loadTemperatrueCurve = chbtemperature.Checked
        My.Settings.Save()
    End Sub

    Private Sub chbHumidity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbHumidity.CheckedChanged
        My.Settings.loadHumCurve = chbHumidity.Checked
        My.Settings.Save()
    End Sub

    Private Sub radLoading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLoading.CheckedChanged

        If radLoading.Checked = True Then

            ' Switching to curve loading starts reading, restarts the curve count and clears all
            ' three chart series.
            btnReading.PerformClick()
            curveNO = 0 ''曲線歸零
            AxTChart1.Series(0).Clear()
            AxTChart1.Series(1).Clear()
            AxTChart1.Series(2).Clear()
        End If

        ' Saved whether the radio became checked or unchecked.
        My.Settings.loadCurve = radLoading.Checked
        My.Settings.Save()

    End Sub
End Class
