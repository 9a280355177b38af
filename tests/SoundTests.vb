''' <summary>
''' Checks the temperature alarm sound and which mode starts reading after load. The file that
''' WINMM_PLAYED names ends up listing the played wave, so it shows what sound played.
''' </summary>
Public Class SoundTests

    <Fact>
    Public Sub ReadingPastTheSavedLimitPlaysTheChosenFile()
        Dim played As String = Path.Combine(Folder, "played.txt")
        Dim wave As String = Path.Combine(Folder, "alarm.wav")
        File.WriteAllText(wave, "")
        ' Deleted so that only this run's playing is seen.
        File.Delete(played)
        Environment.SetEnvironmentVariable("WINMM_PLAYED", played)
        Using form = NewForm("20 50")
            form.TabControl1.SelectedTab = form.tpSetting
            form.chbWaveTempreatureEnable.Checked = True
            form.txtTempreatureWave.Text = wave
            form.txtTempWaveUpper.Text = "25"
            form.btnHumSave.PerformClick()
            Read(form)
            Threading.Thread.Sleep(500)
            ' 20 is under the upper limit of 25, so nothing plays.
            Assert.False(File.Exists(played))

            form.txtTempWaveUpper.Text = "15"
            form.btnHumSave.PerformClick()
            Read(form)
            Threading.Thread.Sleep(500)
            ' With the limit saved at 15, the reading of 20 is past it and the wave plays once.
            Assert.Equal({wave}, File.ReadAllLines(played))
        End Using
        Assert.True(Settings.Default.TempWaveEnable)
        Assert.Equal(15.0, Settings.Default.tempWaveUpper)
        ' The interval of 1 that Open set is saved too.
        Assert.Equal(1, Settings.Default.readInterval)
    End Sub

    <Fact>
    Public Sub OnlyTheAutomaticModeStartsReadingAfterLoad()
        For Each auto As Boolean In {True, False}
            Using form = NewForm("20 50")
                form.RB_auto.Checked = auto
                form.RB_m.Checked = Not auto
                ' The next form opens on the mode chosen here.
                Settings.Default.loadCurve = False
            End Using
            Using form = Open()
                Assert.Equal(auto, form.RB_auto.Checked)
                Tick(form.TimerFirstLoad)
                Tick(form.TimerFirstLoad)
                Assert.Equal(auto, form.TimerReading.Enabled)
                Assert.False(form.TimerFirstLoad.Enabled)
            End Using
        Next
    End Sub

End Class
