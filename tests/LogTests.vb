''' <summary>
''' Drives the main form through the helpers NewForm, Read and Open and checks what readings leave
''' in the data grid, the chart series, the CSV log folder and the saved settings. Each test works
''' inside a Using block and checks some settings or files only after the form is disposed, so those
''' checks show what the closed form left behind.
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub RecordingFillsTheTableAndANewCsvFileAfterTheChosenNumberOfRecords()
        Dim logs As String = Path.Combine(Folder, "logs", "csv")
        ' The folder is deleted first so that the count of two CSV files below comes only from
        ' this run.
        If Directory.Exists(logs) Then Directory.Delete(logs, True)
        Using form = NewForm("20 50")
            ' Relative and with backslashes, as the default folder C:\HidTEMPerHUM is under Mono.
            Environment.CurrentDirectory = Folder
            form.txtSaveDirectry.Text = "logs\csv"
            ' A limit of two records a file makes the third reading open a second file, and after
            ' disposal the saved setting must read 2.
            form.cboSaveFileItems.Text = "2"
            form.btnFileSaveItem.PerformClick()
            form.RB_recording.Checked = True
            Read(form)
            Read(form)
            Threading.Thread.Sleep(1000)
            Read(form)
            Assert.Equal("20.00C", form.DataGridView1.Rows(2).Cells(2).Value)
            ' The third reading starts the second file, and its row is numbered as its CSV row.
            Assert.Equal(1L, form.DataGridView1.Rows(2).Cells(0).Value)
        End Using
        Assert.Equal(2, Settings.Default.saveFileItems)
        Dim files() As String = Directory.GetFiles(logs, "*.csv")
        Array.Sort(files)
        Assert.Equal(2, files.Length)
        Dim first() As String = File.ReadAllLines(files(0))
        Dim second() As String = File.ReadAllLines(files(1))
        ' The header is compared whole, but only the first character of each data row is compared,
        ' because the rows also carry the time.
        Assert.Equal({"No.  ,Time  ,Temperature  , Humidity  , Dew point", "1", "2"}, {first(0), Strings.Left(first(1), 1), Strings.Left(first(2), 1)})
        Assert.Equal(first(0), second(0))
        Assert.StartsWith("1, ", second(1))
        ' The row must end with the reading 20 and 50 followed by a dew point of 9.27 for those
        ' two values.
        Assert.EndsWith(", 20.00C, 50.00, 9.27", second(1))
    End Sub

    <Fact>
    Public Sub ShowFolderOpensTheLogFolderInTheFileBrowser()
        Dim called As String = Path.Combine(Folder, "explorer.txt")
        File.Delete(called)
        Dim bin As String = Path.Combine(Folder, "bin")
        Directory.CreateDirectory(bin)
        ' A shell script named explorer.exe writes its arguments to explorer.txt, so the test can
        ' see what the form started.
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & called & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The bin folder goes ahead of PATH with a colon, the Unix separator, and the old PATH is
        ' restored once the form is closed.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & searchPath)
        Using form = NewForm("20 50")
            form.txtSaveDirectry.Text = "C:\HidTEMPerHUM"
            form.btnShowFolder.PerformClick()
        End Using
        Environment.SetEnvironmentVariable("PATH", searchPath)
        ' The started process runs on its own, so the file is polled up to 50 times 100 ms, five
        ' seconds in all, before it is read.
        For i As Integer = 1 To 50
            If File.Exists(called) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("C:\HidTEMPerHUM", File.ReadAllText(called).Trim())
    End Sub

    <Fact>
    Public Sub CurveDrawsOnlyTheChosenSeries()
        Using form = NewForm("20 50")
            ' Humidity is unticked before any reading, so series 1 stays empty while series 0 gets
            ' both temperature points; the choice is also saved to the settings checked after
            ' disposal.
            form.chbHumidity.Checked = False
            Read(form)
            Read(form)
            Assert.Equal(2, form.AxTChart1.Series(0).Points.Count)
            Assert.Equal(20.0F, form.AxTChart1.Series(0).Points(1).Y)
            Assert.Equal(0, form.AxTChart1.Series(1).Points.Count)
        End Using
        Assert.False(Settings.Default.loadHumCurve)
        Assert.True(Settings.Default.loadTemperatrueCurve)
    End Sub

End Class
