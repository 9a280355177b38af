''' <summary>
''' Checks what FormMain shows for readings fed through the Sensor module: values, statistics,
''' language and errors. Open already starts one read thread, so each Read shows the next reading
''' given to NewForm.
''' </summary>
Public Class ReadingTests

    <Fact>
    Public Sub ReadingShowsTemperatureHumidityAndDewPoint()
        Using form = NewForm("20 50")
            Read(form)
            Assert.Equal("Device 1", form.cb_COM.Text)
            Assert.Equal("20.00C", form.LabTEMP.Text)
            Assert.Equal("50.00", form.LabHUM.Text)
            ' 9.27 is the Celsius dew point for 20 °C at 50 % humidity.
            Assert.Equal("9.27", form.LabDEW.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheChosenLanguageNamesTheControlsAndTheMessages()
        ' This form only writes the device file and resets the settings, so the next form opens on
        ' saved settings.
        Using form = NewForm("20 50")
        End Using
        Settings.Default.DefaultLanguage = "zh-TW"
        Using form = Open()
            Assert.Equal("開始", form.btnReading.Text)
            Assert.Equal("記錄", form.tpLog.Text)
            Assert.Equal("編號", form.DataGridView1.Columns(0).HeaderText)
            Assert.Equal("中文(繁體)", form.cboLanguageList.Text)
            Read(form)
            Assert.Equal("最高: 20.00", form.Lab_max.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatisticsFollowTheReadings()
        Using form = NewForm("20 50", "24 40", "18 45")
            Read(form)
            Read(form)
            Read(form)
            ' Three reads show all three lines; humidity averages (50+40+45)/3 = 45.
            Assert.Equal({"Max: 24.00", "Min: 18.00", "Avg: 20.00"}, {form.Lab_max.Text, form.Lab_min.Text, form.Lab_AV.Text})
            Assert.Equal({"Max: 50.00", "Min: 40.00", "Avg: 45.00"}, {form.LabHUMmax.Text, form.LabHUMMin.Text, form.LabHUMAvg.Text})
        End Using
    End Sub

    <Fact>
    Public Sub FahrenheitShowsTheTemperatureInFahrenheitAndTheDewPointInCelsius()
        Using form = NewForm("20 50")
            form.RB2.Checked = True
            Read(form)
            ' 20 × 9/5 + 32 = 68; the dew point stays in Celsius.
            Assert.Equal("68.00F", form.LabTEMP.Text)
            Assert.Equal("9.27", form.LabDEW.Text)
        End Using
        Assert.False(Settings.Default.Temp_UnitCF)
    End Sub

    <Fact>
    Public Sub SensorAndDeviceErrorsStopReading()
        ' 130 gives a sensor error; the empty string leaves a blank reading line, which gives a
        ' device error.
        For Each reading As String In {"130 50", ""}
            Using form = NewForm(reading)
                Read(form)
                Assert.Equal(If(reading = "", "Device error", "Sensor error"), form.LabTEMP.Text)
                Assert.False(form.TimerReading.Enabled)
                Assert.True(form.btnReading.Enabled)
            End Using
        Next
    End Sub

End Class
