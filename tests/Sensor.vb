Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs FormMain on the stand-in sensor: the device file that TEMPERHUM_DEVICE names, settings
''' back at their defaults, the language asked already.
''' </summary>
Module Sensor

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "temperhum-tests")

    Public Function NewForm(ByVal ParamArray readings() As String) As FormMain
        Directory.CreateDirectory(Folder)
        Dim device As String = Path.Combine(Folder, "device.txt")
        File.WriteAllText(device, "devices 1" & vbLf & "eeprom 0 90 20 0 20 0" & vbLf & String.Join(vbLf, readings) & vbLf)
        Environment.SetEnvironmentVariable("TEMPERHUM_DEVICE", device)
        ' Mono's Reset keeps what was saved: each setting is given its default value instead.
        For Each setting As Configuration.SettingsProperty In Settings.Default.Properties
            Settings.Default(setting.Name) = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(setting.DefaultValue)
        Next
        Settings.Default.firstRunProgramer = False
        Settings.Default.SetFileDirectory = Folder
        Return Open()
    End Function

    ''' <summary>
    ''' Opens FormMain on the saved settings, its own reading timer held still; one tick starts
    ''' the first read thread.
    ''' </summary>
    Public Function Open() As FormMain
        Dim form As New FormMain
        form.Show()
        form.TimerReading.Enabled = False
        form.numRreadInterval.Value = 1
        Tick(form.TimerReading)
        Return form
    End Function

    Public Sub Tick(ByVal timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>One reading shown: a tick shows what the last read thread read, and starts another.</summary>
    Public Sub Read(ByVal form As FormMain)
        Threading.Thread.Sleep(300)
        Tick(form.TimerReading)
    End Sub

End Module
