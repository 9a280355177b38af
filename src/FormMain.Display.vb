' Shared state and the main form's load and display code for a temperature-and-humidity reader.
' FormMain_Load runs first: it loads the language text table, builds the grid columns and fills
' every control from saved settings. It then detects devices through EntryAPI and reads the
' calibration offsets from the first device. After that, showTemperatureAndHumidity is called once
' per reading with a Celsius temperature and a humidity value. It updates the labels, saves and
' logs the reading, keeps running max, min and average figures, and appends points to the chart.
' ListNo and curveNO are shared counters that keep rising across calls.
Imports System.Threading
Imports Microsoft.Win32
Imports System
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Data
Imports System.Collections

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row number written to the grid; it increases on every reading, even when recording is off or
    ''' the grid has just been cleared.
    ''' </summary>
    Public Shared ListNo As Long = 1
    Public Shared NowHu = -999

    Public Shared PUBackFlagT As Boolean = False
    Public Shared PUBackFlagH As Boolean = False

    '******email
    Public Shared SendMailTick As Integer = 0

    '******curve
    Public Shared curveNO As Integer = 0

    ''' <summary>
    ''' Blocks the calling thread for count milliseconds, so calling it on the UI thread freezes the
    ''' form for that long.
    ''' </summary>
    Public Sub mySleep(ByVal count As Integer)
        Thread.Sleep(count)
    End Sub

    ''' <summary>
    ''' Scans the table entry by entry and returns the value of the first key equal to key. It
    ''' returns Nothing when no key matches, so a missing text key gives an empty column header or
    ''' label prefix.
    ''' </summary>
    Public Shared Function indexHtValue(ByVal ht As Hashtable, ByVal key As String) As String
        Dim myDicEnum As IDictionaryEnumerator = ht.GetEnumerator()
        Dim myDE As DictionaryEntry
        While myDicEnum.MoveNext()
            myDE = CType(myDicEnum.Current, DictionaryEntry)

            If myDE.Key = key Then
                Return CType(myDE.Value, String)
            End If
        End While
        Return Nothing
    End Function

    Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer

        ' The language dialog runs before the language is read, so a first-run choice applies to
        ' all text loaded below.
        If My.Settings.firstRunProgramer Then
            Dim firstSelectLanguage As New FormFirstSelectLanguage
            firstSelectLanguage.ShowDialog()
        End If

        Dim language = LanguageSwitch.ReadDefaultLanguage()

        LanguageSwitch.getNames(Me, language)
        ' htShowText must be loaded before the column headers and the device error message, which
        ' both look their text up in it.
        htShowText = LanguageSwitch.ReadShowTextResource(Me.Name, language)
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("NO", indexHtValue(htShowText, "NO"))
        DataGridView1.Columns.Add("time", indexHtValue(htShowText, "time"))
        DataGridView1.Columns.Add("Temp", indexHtValue(htShowText, "Temp"))
        DataGridView1.Columns.Add("Hum", indexHtValue(htShowText, "Hum"))
        DataGridView1.Columns.Add("DEW", indexHtValue(htShowText, "DEW"))
        DataGridView1.Columns(0).Width = 60
        DataGridView1.Columns(1).Width = 142
        DataGridView1.Columns(2).Width = 90
        DataGridView1.Columns(3).Width = 90
        DataGridView1.Columns(4).Width = 60

        '提醒设置初始化
        txtAlarmUperTemp.Text = My.Settings.AlarmUperTemp
        txtAlarmLowerTemp.Text = My.Settings.AlarmLowerTemp
        txtAlarmUperHUm.Text = My.Settings.AlarmUperHum
        txtAlarmLowerHum.Text = My.Settings.AlarmLowerHum

        If My.Settings.SenMailMode = 1 Then
            rabAlarmSend.Checked = True
        ElseIf My.Settings.SenMailMode = 2 Then
            rabRportSend.Checked = True
        Else
            rabSenMailStop.Checked = True
        End If


        txtSaveDirectry.Text = My.Settings.SetFileDirectory
        TBfileName.Text = My.Settings.SerFileNameMark


        cboSaveFileItems.Text = My.Settings.saveFileItems

        ' Only the Fahrenheit branch assigns UnitCorF; on the Celsius branch the flag keeps
        ' whatever value it already holds.
        If (My.Settings.Temp_UnitCF) Then
            RB1.Checked = True
        Else
            RB2.Checked = True
            UnitCorF = False
        End If


        Dim deviceCount As Integer
        ' The detected count drives the device list entries and decides whether the calibration
        ' values are read from hardware further down.
        deviceCount = EntryAPI.EMyDetectDevice(Me.Handle)

        For I = 1 To deviceCount
            cb_COM.Items.Add("Device " & I)
        Next I

        If deviceCount > 0 Then
            cb_COM.Text = 1
            cb_COM.SelectedIndex = 0
            EntryAPI.EMySetCurrentDev(0)
        Else
            cb_COM.Text = "disable"
            MsgBox(indexHtValue(htShowText, "Deviceerror"))
        End If

        NotifyIcon1.Visible = True
        NotifyIcon1.Text = "EvleNo.cn"

        ' The interval is also pushed into the numeric control, so the control and the field start
        ' out equal.
        ReadingInterval = My.Settings.readInterval
        numRreadInterval.Value = ReadingInterval

        SendMailTick = My.Settings.sendMailInterval
        numEmail.Value = SendMailTick
        '邮件配置
        If rabRportSend.Checked Then
            Timer_email.Enabled = True
        End If
        readEmailConfig()

        '温湿度过线报警
        txtHumidityWave.Text = My.Settings.setWaveFileHum
        txtTempreatureWave.Text = My.Settings.SetWaveFileTemp
        RB_stop.Checked = True
        RB_auto.Checked = My.Settings.runMode
        RB_m.Checked = Not My.Settings.runMode

        chbWaveTempreatureEnable.Checked = My.Settings.TempWaveEnable
        chbWaveHumidity.Checked = My.Settings.HumWaveEnable
        txtTempWaveUpper.Text = My.Settings.tempWaveUpper
        txtTempWavLower.Text = My.Settings.tempWaveLower
        txtHumWaveUpper.Text = My.Settings.HumWaveUpper
        txtHumWaveLower.Text = My.Settings.HumWaveLower

        '温湿度上下限
        tempWavUpper = Val(txtTempWaveUpper.Text)
        tempWaveLower = Val(txtTempWavLower.Text)
        HumWaveUpper = Val(txtHumWaveUpper.Text)
        HumWaveLower = Val(txtHumWaveLower.Text)

        radLoading.Checked = My.Settings.loadCurve
        chbtemperature.Checked = My.Settings.loadTemperatrueCurve
        chbHumidity.Checked = My.Settings.loadHumCurve

        If deviceCount > 0 Then
            ' The bytes are read into upd. Calibration = upd(2) + upd(3)/10 - 20, accepted only
            ' when upd(2) is 10 to 29. For example, 21 and 5 give 1.5, and 19 and 5 give -0.5.
            ' Out-of-range values give 0.
            EntryAPI.EMyReadEP(upd(0), upd(1), upd(2), upd(3), upd(4), upd(5))
            If upd(2) >= 10 And upd(2) <= 29 Then
                HumTEMPCalibration = upd(2) + upd(3) / 10 - 20
            Else
                HumTEMPCalibration = 0
            End If
            If upd(4) >= 10 And upd(4) <= 29 Then
                HumHUMCalibration = upd(4) + upd(5) / 10 - 20
            Else
                HumHUMCalibration = 0
            End If
            ' A mismatch only shows a message; loading continues and the offsets above are still
            ' used.
            If upd(1) <> 90 Then MessageBox.Show("is not HidTEMPerHUM")
            txtHumidityCalibration.Text = HumHUMCalibration
            txtTempreatureCalibration.Text = HumTEMPCalibration
        Else
            txtHumidityCalibration.Text = "0"
            txtTempreatureCalibration.Text = "0"
        End If
        AxTeeCommander1.ChartLink = AxTChart1.ChartLink

        cboLanguageList.DataSource = LanguageSwitch.GetLanguageList()
        cboLanguageList.DisplayMember = "languageName"
        cboLanguageList.ValueMember = "languageValue"
        TabControl1.SelectedIndex = 2

        ' Selects the list entry whose second column equals the current language; if none matches,
        ' the selection is left unchanged.
        For j As Integer = 0 To cboLanguageList.Items.Count - 1
            If CType(cboLanguageList.DataSource, DataTable).Rows(j).Item(1) = language Then
                cboLanguageList.SelectedIndex = j
                Exit For
            End If
        Next
        ' Set last, after every control has been filled from settings.
        isFormLoadOver = True
    End Sub

    Public Sub Delay(ByVal x As Integer)
        Dim z As Double
        For x = 0 To 80
            z = z
        Next
    End Sub


    Private Sub BtnToTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Hide()
        NotifyIcon1.Visible = True
        NotifyIcon1.Text = "EvleNo.cn"
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Application.Exit()
    End Sub
    Private Sub MenuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Show()
    End Sub
    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' Magnus-style dew point. With T in Celsius, x = 7.5*T/(237.3+T) + log10(RH) - 2 and the
    ''' result is 237.3*x/(7.5-x), since 8.16077 equals Var_A plus Var_B. For example, T=20 and
    ''' RH=50 give x of about 0.282 and a dew point of about 9.27. When trans is False, the input is
    ''' converted from Fahrenheit first. The result comes from the Celsius value either way.
    ''' </summary>
    Public Function DewPoint(ByVal inTemp As Double, _
                              ByVal inHum As Double, _
                              ByVal trans As Boolean) As Double
        Try
            Const Var_A As Double = 0.66077
            Const Var_B As Double = 7.5
            Dim TempTemp As Double

            If trans = True Then
                TempTemp = inTemp
            Else
                TempTemp = (inTemp - 32) * 5 / 9
            End If

            Dim vv As Decimal
            ' A humidity of zero or below makes Log10 return infinity or NaN. That cannot be
            ' stored in the Decimal, so the exception is caught and the function returns 0.
            vv = Var_A + Var_B * TempTemp / (237.3 + TempTemp) + (Math.Log10(inHum) - 2)

            DewPoint = (vv - Var_A) * 237.3 / (8.16077 - vv)

        Catch ex As Exception
            DewPoint = 0
        End Try
        Return DewPoint
    End Function

    ''' <summary>
    ''' InTemperature arrives in Celsius. For example, 25 is shown as 77.00F when UnitCorF is False.
    ''' </summary>
    Public Sub showTemperatureAndHumidity(InTemperature As Decimal, InHumidity As Decimal)
        ' Turns off the cross-thread check, so label and grid updates made from a non-UI thread do
        ' not raise InvalidOperationException.
        CheckForIllegalCrossThreadCalls = False
        If Not UnitCorF Then
            InTemperature = (InTemperature * 9) / 5 + 32
            LabTEMP.Text = Format(InTemperature, "0.00") & "F"
        Else
            LabTEMP.Text = Format(InTemperature, "0.00") & "C"
        End If

        LabHUM.Text = Format(InHumidity, "0.00")
        LabDEW.Text = Format(DewPoint(InTemperature, InHumidity, UnitCorF), "0.00")

        Dim curTime As String
        Dim temp As String


        curTime = GetTimeStyle()
        ' The reading is saved before, and regardless of, the recording choice below.
        SaveData(curTime)
        If RB_recording.Checked = True Then

            Try
                DataGridView1.Rows.Add(ListNo, curTime, LabTEMP.Text, LabHUM.Text, LabDEW.Text)

                ' Once the grid holds more than 60000 rows, every row is removed; ListNo is not
                ' reset, so numbering carries on.
                If DataGridView1.RowCount > 60000 Then
                    DataGridView1.Rows.Clear()
                End If

            Catch

            End Try
        End If


        ListNo += 1

        If isFirstReadData Then

            ' A first reading that shows exactly 0 is skipped, so the statistics are seeded from
            ' the first nonzero reading.
            If Val(LabTEMP.Text) <> 0 Then
                ' Drops the trailing unit letter so Val parses only the number, in the displayed
                ' unit.
                temp = Strings.Left(LabTEMP.Text, Len(LabTEMP.Text) - 1) '干掉C or F
                isFirstReadData = False
                TEMPmax = Val(temp)
                TEMPave = TEMPmax
                TEMPmin = TEMPmax
                Lab_max.Text = indexHtValue(htShowText, "MaxTemp") & Format(TEMPmax, "0.00")
                Lab_min.Text = indexHtValue(htShowText, "MinTemp") & Format(TEMPmin, "0.00")
                Lab_AV.Text = indexHtValue(htShowText, "AvgTemp") & Format(TEMPave, "0.00")
                Humave = Val(LabHUM.Text)
                Hummax = Humave
                Hummin = Humave
                LabHUMmax.Text = indexHtValue(htShowText, "MaxHum") & Format(Hummax, "0.00")
                LabHUMAvg.Text = indexHtValue(htShowText, "AvgHum") & Format(Hummin, "0.00")
                LabHUMMin.Text = indexHtValue(htShowText, "MinHum") & Format(Humave, "0.00")

            End If
        Else
            ' Each new reading gets half the weight. For example, an average of 20 followed by a
            ' reading of 24 gives 22. This is a decaying average, not a mean of all readings.
            TEMPave = (InTemperature + TEMPave) / 2
            Lab_AV.Text = indexHtValue(htShowText, "AvgTemp") & Format(TEMPave, "0.00")
            ' InTemperature is in the displayed unit here (converted at the top), matching the
            ' unit TEMPmax was seeded with.
            If InTemperature > TEMPmax Then
                TEMPmax = InTemperature
                Lab_max.Text = indexHtValue(htShowText, "MaxTemp") & Format(TEMPmax, "0.00")
            ElseIf InTemperature < TEMPmin Then
                TEMPmin = InTemperature
                Lab_min.Text = indexHtValue(htShowText, "MinTemp") & Format(TEMPmin, "0.00")
            End If

            Humave = (Humave + InHumidity) / 2
            LabHUMAvg.Text = indexHtValue(htShowText, "AvgHum") & Format(Humave, "0.00")
            '湿度
            If InHumidity > Hummax Then
                Hummax = InHumidity
                LabHUMmax.Text = indexHtValue(htShowText, "MaxHum") & Format(Hummax, "0.00")
            ElseIf InHumidity < Hummin Then
                Hummin = InHumidity
                LabHUMMin.Text = indexHtValue(htShowText, "MinHum") & Format(Hummin, "0.00")
            End If

        End If

        ' curveNO is the X position of each point and advances only while chart loading is on. All
        ' three series share it, so points taken at the same time line up.
        If radLoading.Checked Then
            curveNO = curveNO + 1

            Try
                If chbtemperature.Checked Then
                    ' Val reads the leading number of the label text, so the unit letter is
                    ' ignored. Chart errors are caught and ignored so that plotting never stops a
                    ' reading from being processed.
                    AxTChart1.Series(0).AddXY(curveNO, Val(LabTEMP.Text), FormatDateTime(Now, DateFormat.LongTime), 5)
                End If

                If chbHumidity.Checked Then
                    AxTChart1.Series(1).AddXY(curveNO, Val(LabHUM.Text), FormatDateTime(Now, DateFormat.LongTime), 5)
                End If

                If chbDewpoint.Checked Then
                    AxTChart1.Series(2).AddXY(curveNO, Val(LabDEW.Text), FormatDateTime(Now, DateFormat.LongTime), 5)
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

End Class
